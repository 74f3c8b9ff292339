Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TBPRECOS_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVd_Triplo_Preco_BaseNull()
            Me(Me.tableTBPRECOS_CB.Vd_Triplo_Preco_BaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetTBPRECOS_LNRows() As TBPRECOS_LNRow()
            If (Me.Table.ChildRelations("FK_TBPRECOS_LN_TBPRECOS_CB") Is Nothing) Then
                Return New TBPRECOS_LNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_TBPRECOS_LN_TBPRECOS_CB")),TBPRECOS_LNRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetNEW_TRANSFORM_CBRows() As NEW_TRANSFORM_CBRow()
            If (Me.Table.ChildRelations("TBPRECOS_CB_NEW_TRANSFORM_CB") Is Nothing) Then
                Return New NEW_TRANSFORM_CBRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("TBPRECOS_CB_NEW_TRANSFORM_CB")),NEW_TRANSFORM_CBRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class TBPRECOS_LNRow
        Inherits Global.System.Data.DataRow
        
        Private tableTBPRECOS_LN As TBPRECOS_LNDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBPRECOS_LN = CType(Me.Table,TBPRECOS_LNDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableTBPRECOS_LN.IDColumn),Long)
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Id_CB() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.Id_CBColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_CB' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.Id_CBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodProduto() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.CodProdutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodProduto' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.CodProdutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.PrecoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.PrecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Duplo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.Preco_DuploColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Duplo' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.Preco_DuploColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Triplo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.Preco_TriploColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Triplo' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.Preco_TriploColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modificado() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.ModificadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificado' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.ModificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MdCalculo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.MdCalculoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MdCalculo' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.MdCalculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Chapa() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.Preco_ChapaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Chapa' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.Preco_ChapaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DESCONTO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTBPRECOS_LN.DESCONTOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCONTO' in table 'TBPRECOS_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBPRECOS_LN.DESCONTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TBPRECOS_CBRow() As TBPRECOS_CBRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_TBPRECOS_LN_TBPRECOS_CB")),TBPRECOS_CBRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_TBPRECOS_LN_TBPRECOS_CB"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsId_CBNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.Id_CBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetId_CBNull()
            Me(Me.tableTBPRECOS_LN.Id_CBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodProdutoNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.CodProdutoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodProdutoNull()
            Me(Me.tableTBPRECOS_LN.CodProdutoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrecoNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.PrecoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrecoNull()
            Me(Me.tableTBPRECOS_LN.PrecoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPreco_DuploNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.Preco_DuploColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPreco_DuploNull()
            Me(Me.tableTBPRECOS_LN.Preco_DuploColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPreco_TriploNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.Preco_TriploColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPreco_TriploNull()
            Me(Me.tableTBPRECOS_LN.Preco_TriploColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModificadoNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.ModificadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModificadoNull()
            Me(Me.tableTBPRECOS_LN.ModificadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMdCalculoNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.MdCalculoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMdCalculoNull()
            Me(Me.tableTBPRECOS_LN.MdCalculoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPreco_ChapaNull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.Preco_ChapaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPreco_ChapaNull()
            Me(Me.tableTBPRECOS_LN.Preco_ChapaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDESCONTONull() As Boolean
            Return Me.IsNull(Me.tableTBPRECOS_LN.DESCONTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDESCONTONull()
            Me(Me.tableTBPRECOS_LN.DESCONTOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PAGAMENTO_AUTO_FORN_CBRow
        Inherits Global.System.Data.DataRow
        
        Private tablePAGAMENTO_AUTO_FORN_CB As PAGAMENTO_AUTO_FORN_CBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePAGAMENTO_AUTO_FORN_CB = CType(Me.Table,PAGAMENTO_AUTO_FORN_CBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Codigo_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.CodigoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Emissao() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Data_EmissaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Emissao' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Data_EmissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome_Fornecedor() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Nome_FornecedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome_Fornecedor' in table 'PAGAMENTO_AUTO_FORN_CB' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Nome_FornecedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cheque() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.ChequeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cheque' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.ChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Num_Cheque() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Num_ChequeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Num_Cheque' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Num_ChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Banco' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Numerario() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.NumerarioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numerario' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.NumerarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Transferencia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.TransferenciaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transferencia' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.TransferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Num_Conta_Trf() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Num_Conta_TrfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Num_Conta_Trf' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Num_Conta_TrfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Letras() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.LetrasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Letras' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.LetrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OPrinted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.OPrintedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPrinted' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.OPrintedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor_Pagamento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Valor_PagamentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor_Pagamento' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Valor_PagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Extenso() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_CB.ExtensoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Extenso' in table 'PAGAMENTO_AUTO_FORN_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_CB.ExtensoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
