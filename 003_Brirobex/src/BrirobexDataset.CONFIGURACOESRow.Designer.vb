Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DELETEPASSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDELPASSNull()
            Me(Me.tableDELETEPASS.DELPASSColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CAPACIDADES_PRODRow
        Inherits Global.System.Data.DataRow
        
        Private tableCAPACIDADES_PROD As CAPACIDADES_PRODDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCAPACIDADES_PROD = CType(Me.Table,CAPACIDADES_PRODDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCAPACIDADES_PROD.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C_Vidro_Simp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAPACIDADES_PROD.C_Vidro_SimpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Vidro_Simp' in table 'CAPACIDADES_PROD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.C_Vidro_SimpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C_Vidro_Dup() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAPACIDADES_PROD.C_Vidro_DupColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Vidro_Dup' in table 'CAPACIDADES_PROD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.C_Vidro_DupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C_Tempera() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAPACIDADES_PROD.C_TemperaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Tempera' in table 'CAPACIDADES_PROD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.C_TemperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Usar_m2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCAPACIDADES_PROD.Usar_m2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Usar_m2' in table 'CAPACIDADES_PROD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.Usar_m2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Usar_Un() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCAPACIDADES_PROD.Usar_UnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Usar_Un' in table 'CAPACIDADES_PROD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.Usar_UnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C_Vidro_Simp_Un() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAPACIDADES_PROD.C_Vidro_Simp_UnColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Vidro_Simp_Un' in table 'CAPACIDADES_PROD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.C_Vidro_Simp_UnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C_Vidro_Dup_Un() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAPACIDADES_PROD.C_Vidro_Dup_UnColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Vidro_Dup_Un' in table 'CAPACIDADES_PROD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAPACIDADES_PROD.C_Vidro_Dup_UnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC_Vidro_SimpNull() As Boolean
            Return Me.IsNull(Me.tableCAPACIDADES_PROD.C_Vidro_SimpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC_Vidro_SimpNull()
            Me(Me.tableCAPACIDADES_PROD.C_Vidro_SimpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC_Vidro_DupNull() As Boolean
            Return Me.IsNull(Me.tableCAPACIDADES_PROD.C_Vidro_DupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC_Vidro_DupNull()
            Me(Me.tableCAPACIDADES_PROD.C_Vidro_DupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC_TemperaNull() As Boolean
            Return Me.IsNull(Me.tableCAPACIDADES_PROD.C_TemperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC_TemperaNull()
            Me(Me.tableCAPACIDADES_PROD.C_TemperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUsar_m2Null() As Boolean
            Return Me.IsNull(Me.tableCAPACIDADES_PROD.Usar_m2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUsar_m2Null()
            Me(Me.tableCAPACIDADES_PROD.Usar_m2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUsar_UnNull() As Boolean
            Return Me.IsNull(Me.tableCAPACIDADES_PROD.Usar_UnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUsar_UnNull()
            Me(Me.tableCAPACIDADES_PROD.Usar_UnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC_Vidro_Simp_UnNull() As Boolean
            Return Me.IsNull(Me.tableCAPACIDADES_PROD.C_Vidro_Simp_UnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC_Vidro_Simp_UnNull()
            Me(Me.tableCAPACIDADES_PROD.C_Vidro_Simp_UnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC_Vidro_Dup_UnNull() As Boolean
            Return Me.IsNull(Me.tableCAPACIDADES_PROD.C_Vidro_Dup_UnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC_Vidro_Dup_UnNull()
            Me(Me.tableCAPACIDADES_PROD.C_Vidro_Dup_UnColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CONFIGURACOESRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCONFIGURACOES = CType(Me.Table,CONFIGURACOESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCONFIGURACOES.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCONFIGURACOES.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Usar_Planning() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Usar_PlanningColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Usar_Planning' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Usar_PlanningColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Usar_Agravamentos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Usar_AgravamentosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Usar_Agravamentos' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Usar_AgravamentosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrDimensionaisMin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgrDimensionaisMinColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrDimensionaisMin' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgrDimensionaisMinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ins_Abrev_Docs() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Ins_Abrev_DocsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ins_Abrev_Docs' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Ins_Abrev_DocsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ins_Ano_Docs() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Ins_Ano_DocsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ins_Ano_Docs' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Ins_Ano_DocsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Var_Peso_Vidro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Var_Peso_VidroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Var_Peso_Vidro' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Var_Peso_VidroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vd_Duplo_Preco_Base() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Vd_Duplo_Preco_BaseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vd_Duplo_Preco_Base' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Vd_Duplo_Preco_BaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AllowZcut() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AllowZcutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllowZcut' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AllowZcutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Forca_Vertical() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Forca_VerticalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Forca_Vertical' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Forca_VerticalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Mostra_Medidas() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Mostra_MedidasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mostra_Medidas' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Mostra_MedidasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Mostra_Posicao() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Mostra_PosicaoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mostra_Posicao' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Mostra_PosicaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Mostra_OP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Mostra_OPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mostra_OP' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Mostra_OPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Maquina_Esquerda() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Maquina_EsquerdaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Maquina_Esquerda' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Maquina_EsquerdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Forca_Horizontal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Forca_HorizontalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Forca_Horizontal' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Forca_HorizontalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Horizontal_Vertical() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Horizontal_VerticalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Horizontal_Vertical' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Horizontal_VerticalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Maquina_Direita() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Maquina_DireitaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Maquina_Direita' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Maquina_DireitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Forca_Tamanho() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Forca_TamanhoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Forca_Tamanho' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Forca_TamanhoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrEnergetico() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgrEnergeticoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrEnergetico' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgrEnergeticoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Mostra_Numeracao() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Mostra_NumeracaoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mostra_Numeracao' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Mostra_NumeracaoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
