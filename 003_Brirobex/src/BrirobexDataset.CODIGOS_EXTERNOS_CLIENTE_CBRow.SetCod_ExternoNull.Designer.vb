Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CODIGOS_EXTERNOS_CLIENTE_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_ExternoNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ExternoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQuantNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.QuantColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQuantNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.QuantColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_ProdNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ProdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_ProdNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ProdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMed_XNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_XColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMed_XNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_XColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMed_YNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_YColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMed_YNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_YColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVMed_XNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_XColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVMed_XNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_XColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVMed_YNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_YColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVMed_YNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_YColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCX1Null() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCX1Null()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_Prod_2Null() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_Prod_2Null()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCX2Null() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCX2Null()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_Prod_3Null() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_Prod_3Null()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPreco_ManualNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Preco_ManualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPreco_ManualNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Preco_ManualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMdCalcNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.MdCalcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMdCalcNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.MdCalcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDesconto_1Null() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDesconto_1Null()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDesconto_2Null() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDesconto_2Null()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDesconto_3Null() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDesconto_3Null()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAgravamentosNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.AgravamentosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAgravamentosNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.AgravamentosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNotasNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.NotasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNotasNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.NotasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetCODIGOS_EXTERNOS_CLIENTE_LNRows() As CODIGOS_EXTERNOS_CLIENTE_LNRow()
            If (Me.Table.ChildRelations("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN") Is Nothing) Then
                Return New CODIGOS_EXTERNOS_CLIENTE_LNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN")),CODIGOS_EXTERNOS_CLIENTE_LNRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CODIGOS_EXTERNOS_CLIENTE_LNRow
        Inherits Global.System.Data.DataRow
        
        Private tableCODIGOS_EXTERNOS_CLIENTE_LN As CODIGOS_EXTERNOS_CLIENTE_LNDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCODIGOS_EXTERNOS_CLIENTE_LN = CType(Me.Table,CODIGOS_EXTERNOS_CLIENTE_LNDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Auto() As Long
            Get
                Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Cod_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Cod_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_CB() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Codigo_CBColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo_CB' in table 'CODIGOS_EXTERNOS_CLIENTE_LN' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Codigo_CBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Work() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Cod_WorkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Work' in table 'CODIGOS_EXTERNOS_CLIENTE_LN' is DBNull." &  _
                            "",e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Cod_WorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quant() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.QuantColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quant' in table 'CODIGOS_EXTERNOS_CLIENTE_LN' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.QuantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NAlt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NAltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NAlt' in table 'CODIGOS_EXTERNOS_CLIENTE_LN' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NAltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NLarg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NLargColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NLarg' in table 'CODIGOS_EXTERNOS_CLIENTE_LN' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NLargColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NVidro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NVidroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NVidro' in table 'CODIGOS_EXTERNOS_CLIENTE_LN' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NVidroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CODIGOS_EXTERNOS_CLIENTE_CBRow() As CODIGOS_EXTERNOS_CLIENTE_CBRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN")),CODIGOS_EXTERNOS_CLIENTE_CBRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigo_CBNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Codigo_CBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigo_CBNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Codigo_CBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_WorkNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Cod_WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_WorkNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Cod_WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQuantNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.QuantColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQuantNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.QuantColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNAltNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NAltColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNAltNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NAltColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNLargNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NLargColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNLargNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NLargColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNVidroNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NVidroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNVidroNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.NVidroColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RINCAO_VD_DOCUMENTORow
        Inherits Global.System.Data.DataRow
        
        Private tableRINCAO_VD_DOCUMENTO As RINCAO_VD_DOCUMENTODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRINCAO_VD_DOCUMENTO = CType(Me.Table,RINCAO_VD_DOCUMENTODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID_Auto() As Long
            Get
                Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.ID_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.ID_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Linha_Doc() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.Linha_DocColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Linha_Doc' in table 'RINCAO_VD_DOCUMENTO' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.Linha_DocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Largura() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.LarguraColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Largura' in table 'RINCAO_VD_DOCUMENTO' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.LarguraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Inicio() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.InicioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Inicio' in table 'RINCAO_VD_DOCUMENTO' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.InicioColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
