Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetDOCUMENTO_BRows() As DOCUMENTO_BRow()
            If (Me.Table.ChildRelations("FK__DOCUMENTO_B_Codigo") Is Nothing) Then
                Return New DOCUMENTO_BRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__DOCUMENTO_B_Codigo")),DOCUMENTO_BRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DOCUMENTO_LNRow
        Inherits Global.System.Data.DataRow
        
        Private tableDOCUMENTO_LN As DOCUMENTO_LNDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDOCUMENTO_LN = CType(Me.Table,DOCUMENTO_LNDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tableDOCUMENTO_LN.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Codigo_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodigoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Cod_ProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Cod_ProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quantidade() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.QuantidadeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantidade' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.QuantidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Largura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.LarguraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Largura' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.LarguraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Altura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.AlturaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Altura' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.AlturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VLargura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.VLarguraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VLargura' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.VLarguraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VAltura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.VAlturaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAltura' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.VAlturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CBarras() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CBarrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBarras' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CBarrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.AreaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.AreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_Unit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Peso_UnitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_Unit' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Peso_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_TL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Peso_TLColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_TL' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Peso_TLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodWork() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodWorkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodWork' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Notas() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.NotasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notas' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.NotasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpProd() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.TpProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpProd' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.TpProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CaixaDp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CaixaDpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CaixaDp' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CaixaDpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod_Dp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Cod_Prod_DpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod_Dp' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Cod_Prod_DpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CaixaTrp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CaixaTrpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CaixaTrp' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CaixaTrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod_Trp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Cod_Prod_TrpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod_Trp' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Cod_Prod_TrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArestaMM() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ArestaMMColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArestaMM' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ArestaMMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area_Unit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Area_UnitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area_Unit' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Area_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_M2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Preco_M2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_M2' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Preco_M2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Unit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Preco_UnitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Unit' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Preco_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descontos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.DescontosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descontos' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.DescontosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Preco_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Total' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Preco_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Desconto_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_1' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Desconto_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Desconto_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_2' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Desconto_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Desconto_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_3' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Desconto_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NArestasLarg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.NArestasLargColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NArestasLarg' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.NArestasLargColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NArestasAlt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.NArestasAltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NArestasAlt' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.NArestasAltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Instalacao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.InstalacaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Instalacao' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.InstalacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NPerfilAlt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.NPerfilAltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPerfilAlt' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.NPerfilAltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NPerfilLarg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.NPerfilLargColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPerfilLarg' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.NPerfilLargColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pronto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ProntoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pronto' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ProntoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Executing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ExecutingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Executing' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ExecutingColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
