Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCFINAL_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodVND_FCNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodVND_FCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodVND_FCNull()
            Me(Me.tableDOCFINAL_CB.CodVND_FCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHashNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.HashColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHashNull()
            Me(Me.tableDOCFINAL_CB.HashColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetDOCFINAL_LNRows() As DOCFINAL_LNRow()
            If (Me.Table.ChildRelations("FK__DOCFINAL_LN_DOCUMENTO_CB") Is Nothing) Then
                Return New DOCFINAL_LNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__DOCFINAL_LN_DOCUMENTO_CB")),DOCFINAL_LNRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DOCFINAL_LNRow
        Inherits Global.System.Data.DataRow
        
        Private tableDOCFINAL_LN As DOCFINAL_LNDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDOCFINAL_LN = CType(Me.Table,DOCFINAL_LNDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tableDOCFINAL_LN.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Codigo_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.CodigoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Cod_ProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Cod_ProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quantidade() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.QuantidadeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantidade' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.QuantidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Largura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.LarguraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Largura' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.LarguraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Altura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.AlturaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Altura' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.AlturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VLargura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.VLarguraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VLargura' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.VLarguraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VAltura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.VAlturaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAltura' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.VAlturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CBarras() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.CBarrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBarras' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.CBarrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.AreaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.AreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_Unit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Peso_UnitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_Unit' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Peso_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_TL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Peso_TLColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_TL' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Peso_TLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodWork() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.CodWorkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodWork' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.CodWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Notas() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.NotasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notas' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.NotasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpProd() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.TpProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpProd' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.TpProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CaixaDp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.CaixaDpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CaixaDp' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.CaixaDpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod_Dp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Cod_Prod_DpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod_Dp' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Cod_Prod_DpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CaixaTrp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.CaixaTrpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CaixaTrp' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.CaixaTrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod_Trp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Cod_Prod_TrpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod_Trp' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Cod_Prod_TrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArestaMM() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.ArestaMMColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArestaMM' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.ArestaMMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area_Unit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Area_UnitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area_Unit' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Area_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_M2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Preco_M2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_M2' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Preco_M2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Unit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Preco_UnitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Unit' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Preco_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descontos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.DescontosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descontos' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.DescontosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Preco_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Total' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Preco_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Desconto_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_1' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Desconto_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Desconto_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_2' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Desconto_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.Desconto_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_3' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.Desconto_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NArestasLarg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.NArestasLargColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NArestasLarg' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.NArestasLargColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NArestasAlt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.NArestasAltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NArestasAlt' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.NArestasAltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Instalacao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.InstalacaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Instalacao' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.InstalacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NPerfilAlt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.NPerfilAltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPerfilAlt' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.NPerfilAltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NPerfilLarg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_LN.NPerfilLargColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPerfilLarg' in table 'DOCFINAL_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_LN.NPerfilLargColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
