Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PRODUTOSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePRODUTOS = CType(Me.Table,PRODUTOSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Auto() As Long
            Get
                Return CType(Me(Me.tablePRODUTOS.Cod_AutoColumn),Long)
            End Get
            Set
                Me(Me.tablePRODUTOS.Cod_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CodigoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Categoria() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CategoriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Categoria' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CategoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Prod_1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Tipo_Prod_1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Prod_1' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Tipo_Prod_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Prod_2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Tipo_Prod_2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Prod_2' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Tipo_Prod_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Prod_3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Tipo_Prod_3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Prod_3' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Tipo_Prod_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Prod_4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Tipo_Prod_4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Prod_4' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Tipo_Prod_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Prod_5() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Tipo_Prod_5Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Prod_5' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Tipo_Prod_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Prod_6() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Tipo_Prod_6Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Prod_6' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Tipo_Prod_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.PesoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.PesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cor() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cor' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Espessura() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.EspessuraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Espessura' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.EspessuraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recorte_X1() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Recorte_X1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recorte_X1' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Recorte_X1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recorte_Y1() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Recorte_Y1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recorte_Y1' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Recorte_Y1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recorte_X2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Recorte_X2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recorte_X2' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Recorte_X2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recorte_Y2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Recorte_Y2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recorte_Y2' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Recorte_Y2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Distancia_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Distancia_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distancia_Min' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Distancia_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Molatura() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.MolaturaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Molatura' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.MolaturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Transv_X() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Transv_XColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transv_X' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Transv_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Transv_Y() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Transv_YColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transv_Y' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Transv_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desperdicio_X() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Desperdicio_XColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desperdicio_X' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Desperdicio_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desperdicio_Y() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Desperdicio_YColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desperdicio_Y' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Desperdicio_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Rec_Aut_Form() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Rec_Aut_FormColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rec_Aut_Form' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Rec_Aut_FormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ang_Rec_Aut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Ang_Rec_AutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ang_Rec_Aut' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Ang_Rec_AutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Armazem() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.ArmazemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Armazem' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.ArmazemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cavalete() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CavaleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cavalete' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CavaleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_X() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Med_XColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_X' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Med_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_Y() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Med_YColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_Y' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Med_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Transv_XY() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Transv_XYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transv_XY' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Transv_XYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desperdicio() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.DesperdicioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desperdicio' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.DesperdicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Notas() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.NotasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notas' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.NotasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UM_Compra() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.UM_CompraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM_Compra' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.UM_CompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UM_Venda() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.UM_VendaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM_Venda' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.UM_VendaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModoCalculo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.ModoCalculoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModoCalculo' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.ModoCalculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IVA() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.IVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IVA' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.IVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fornecedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.FornecedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fornecedor' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.FornecedorColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
