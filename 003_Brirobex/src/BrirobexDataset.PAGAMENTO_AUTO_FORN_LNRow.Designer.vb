Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAGAMENTO_AUTO_FORN_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreditoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.CreditoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_LetraNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.Cod_LetraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_LetraNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.Cod_LetraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCreditoAnteriorNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.CreditoAnteriorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreditoAnteriorNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.CreditoAnteriorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVAtribuidoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.VAtribuidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVAtribuidoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.VAtribuidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPgPContaNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.PgPContaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPgPContaNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.PgPContaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportContNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.ExportContColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportContNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.ExportContColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDocumentosNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.DocumentosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDocumentosNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.DocumentosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCriadoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.CriadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCriadoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.CriadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModificadoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.ModificadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModificadoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.ModificadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNaoReconciliadoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_CB.NaoReconciliadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNaoReconciliadoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_CB.NaoReconciliadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetPAGAMENTO_AUTO_FORN_LNRows() As PAGAMENTO_AUTO_FORN_LNRow()
            If (Me.Table.ChildRelations("FK__PAGAMENTO__Codig__1FB8AE52") Is Nothing) Then
                Return New PAGAMENTO_AUTO_FORN_LNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__PAGAMENTO__Codig__1FB8AE52")),PAGAMENTO_AUTO_FORN_LNRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PAGAMENTO_AUTO_FORN_LNRow
        Inherits Global.System.Data.DataRow
        
        Private tablePAGAMENTO_AUTO_FORN_LN As PAGAMENTO_AUTO_FORN_LNDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePAGAMENTO_AUTO_FORN_LN = CType(Me.Table,PAGAMENTO_AUTO_FORN_LNDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Codigo_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.CodigoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Fact_For() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_Fact_ForColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Fact_For' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_Fact_ForColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Recibo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_ReciboColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Recibo' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_ReciboColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor_Recibo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Valor_ReciboColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor_Recibo' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Valor_ReciboColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Pagamento() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Data_PagamentoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Pagamento' in table 'PAGAMENTO_AUTO_FORN_LN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Data_PagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VDesconto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VDescontoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDesconto' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VDescontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VPago() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VPagoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPago' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VPendente() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VPendenteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPendente' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VPendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VRemanescente() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VRemanescenteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRemanescente' in table 'PAGAMENTO_AUTO_FORN_LN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VRemanescenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDocFor() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_FORN_LN.CodDocForColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodDocFor' in table 'PAGAMENTO_AUTO_FORN_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_FORN_LN.CodDocForColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PAGAMENTO_AUTO_FORN_CBRow() As PAGAMENTO_AUTO_FORN_CBRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PAGAMENTO__Codig__1FB8AE52")),PAGAMENTO_AUTO_FORN_CBRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PAGAMENTO__Codig__1FB8AE52"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_Fact_ForNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_Fact_ForColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_Fact_ForNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_Fact_ForColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_ReciboNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_ReciboColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_ReciboNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Cod_ReciboColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValor_ReciboNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.Valor_ReciboColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValor_ReciboNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Valor_ReciboColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_PagamentoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.Data_PagamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_PagamentoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.Data_PagamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVDescontoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.VDescontoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVDescontoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VDescontoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVPagoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.VPagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVPagoNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VPagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVPendenteNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.VPendenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVPendenteNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VPendenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVRemanescenteNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.VRemanescenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVRemanescenteNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.VRemanescenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodDocForNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_FORN_LN.CodDocForColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodDocForNull()
            Me(Me.tablePAGAMENTO_AUTO_FORN_LN.CodDocForColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PAGAMENTO_AUTO_CLI_CBRow
        Inherits Global.System.Data.DataRow
        
        Private tablePAGAMENTO_AUTO_CLI_CB As PAGAMENTO_AUTO_CLI_CBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePAGAMENTO_AUTO_CLI_CB = CType(Me.Table,PAGAMENTO_AUTO_CLI_CBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Codigo_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CodigoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Emissao() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Data_EmissaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Emissao' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Data_EmissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Nome_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome_Cliente' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Nome_ClienteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
