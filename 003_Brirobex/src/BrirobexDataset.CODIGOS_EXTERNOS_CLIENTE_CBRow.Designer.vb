Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class STOCKLOTESRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrioridadeNull()
            Me(Me.tableSTOCKLOTES.PrioridadeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CENTROSCUSTOSRow
        Inherits Global.System.Data.DataRow
        
        Private tableCENTROSCUSTOS As CENTROSCUSTOSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCENTROSCUSTOS = CType(Me.Table,CENTROSCUSTOSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableCENTROSCUSTOS.IDColumn),Long)
            End Get
            Set
                Me(Me.tableCENTROSCUSTOS.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCENTROSCUSTOS.CodigoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'CENTROSCUSTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCENTROSCUSTOS.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableCENTROSCUSTOS.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'CENTROSCUSTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCENTROSCUSTOS.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Responsavel() As String
            Get
                Try 
                    Return CType(Me(Me.tableCENTROSCUSTOS.ResponsavelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Responsavel' in table 'CENTROSCUSTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCENTROSCUSTOS.ResponsavelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Activo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCENTROSCUSTOS.ActivoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Activo' in table 'CENTROSCUSTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCENTROSCUSTOS.ActivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataCriacao() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCENTROSCUSTOS.DataCriacaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCriacao' in table 'CENTROSCUSTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCENTROSCUSTOS.DataCriacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tableCENTROSCUSTOS.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tableCENTROSCUSTOS.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableCENTROSCUSTOS.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableCENTROSCUSTOS.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsResponsavelNull() As Boolean
            Return Me.IsNull(Me.tableCENTROSCUSTOS.ResponsavelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetResponsavelNull()
            Me(Me.tableCENTROSCUSTOS.ResponsavelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsActivoNull() As Boolean
            Return Me.IsNull(Me.tableCENTROSCUSTOS.ActivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetActivoNull()
            Me(Me.tableCENTROSCUSTOS.ActivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataCriacaoNull() As Boolean
            Return Me.IsNull(Me.tableCENTROSCUSTOS.DataCriacaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataCriacaoNull()
            Me(Me.tableCENTROSCUSTOS.DataCriacaoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CODIGOS_EXTERNOS_CLIENTE_CBRow
        Inherits Global.System.Data.DataRow
        
        Private tableCODIGOS_EXTERNOS_CLIENTE_CB As CODIGOS_EXTERNOS_CLIENTE_CBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCODIGOS_EXTERNOS_CLIENTE_CB = CType(Me.Table,CODIGOS_EXTERNOS_CLIENTE_CBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Auto() As Long
            Get
                Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Cliente' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Externo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ExternoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Externo' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ExternoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quant() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.QuantColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quant' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.QuantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_X() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_XColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_X' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_Y() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_YColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_Y' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Med_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VMed_X() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_XColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VMed_X' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VMed_Y() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_YColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VMed_Y' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.VMed_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CX1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CX1' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod_2' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CX2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CX2' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.CX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Prod_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Prod_3' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_Prod_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco_Manual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Preco_ManualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco_Manual' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Preco_ManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MdCalc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.MdCalcColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MdCalc' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.MdCalcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_1' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_2' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_3' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Desconto_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Agravamentos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.AgravamentosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Agravamentos' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.AgravamentosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Notas() As String
            Get
                Try 
                    Return CType(Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.NotasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notas' in table 'CODIGOS_EXTERNOS_CLIENTE_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.NotasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_ClienteNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_ClienteNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipoNull()
            Me(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_ExternoNull() As Boolean
            Return Me.IsNull(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_ExternoColumn)
        End Function
        
    End Class
    
End Class
