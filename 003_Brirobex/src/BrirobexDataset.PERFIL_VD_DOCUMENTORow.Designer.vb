Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TIPOS_DOCUMENTOSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Contador() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTIPOS_DOCUMENTOS.ContadorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contador' in table 'TIPOS_DOCUMENTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTIPOS_DOCUMENTOS.ContadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NCopias() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableTIPOS_DOCUMENTOS.NCopiasColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NCopias' in table 'TIPOS_DOCUMENTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTIPOS_DOCUMENTOS.NCopiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableTIPOS_DOCUMENTOS.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'TIPOS_DOCUMENTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTIPOS_DOCUMENTOS.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tableTIPOS_DOCUMENTOS.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tableTIPOS_DOCUMENTOS.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAbreviaturaNull() As Boolean
            Return Me.IsNull(Me.tableTIPOS_DOCUMENTOS.AbreviaturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAbreviaturaNull()
            Me(Me.tableTIPOS_DOCUMENTOS.AbreviaturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsContadorNull() As Boolean
            Return Me.IsNull(Me.tableTIPOS_DOCUMENTOS.ContadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetContadorNull()
            Me(Me.tableTIPOS_DOCUMENTOS.ContadorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNCopiasNull() As Boolean
            Return Me.IsNull(Me.tableTIPOS_DOCUMENTOS.NCopiasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNCopiasNull()
            Me(Me.tableTIPOS_DOCUMENTOS.NCopiasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableTIPOS_DOCUMENTOS.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableTIPOS_DOCUMENTOS.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetDOCUMENTO_CBRows() As DOCUMENTO_CBRow()
            If (Me.Table.ChildRelations("FK_DOCUMENTO_CB_TIPOS_DOCUMENTOS") Is Nothing) Then
                Return New DOCUMENTO_CBRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_DOCUMENTO_CB_TIPOS_DOCUMENTOS")),DOCUMENTO_CBRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PERFIL_VD_DOCUMENTORow
        Inherits Global.System.Data.DataRow
        
        Private tablePERFIL_VD_DOCUMENTO As PERFIL_VD_DOCUMENTODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePERFIL_VD_DOCUMENTO = CType(Me.Table,PERFIL_VD_DOCUMENTODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Codigo_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.CodigoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quant_A() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_AColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quant_A' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Med_AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_A' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Med_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quant_B() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_BColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quant_B' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Med_BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_B' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Med_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quant_C() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_CColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quant_C' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Med_CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_C' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Med_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quant_D() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_DColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quant_D' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Med_D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Med_DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Med_D' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Med_DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Perfil() As String
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Cod_PerfilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Perfil' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Cod_PerfilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Corte_Recto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Corte_RectoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corte_Recto' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Corte_RectoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Corte_Inclinado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.Corte_InclinadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corte_Inclinado' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.Corte_InclinadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cruzeta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePERFIL_VD_DOCUMENTO.CruzetaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cruzeta' in table 'PERFIL_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePERFIL_VD_DOCUMENTO.CruzetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DOCUMENTO_LNRow() As DOCUMENTO_LNRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PERFIL_VD__Codigo")),DOCUMENTO_LNRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PERFIL_VD__Codigo"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQuant_ANull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Quant_AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQuant_ANull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMed_ANull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Med_AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMed_ANull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Med_AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQuant_BNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Quant_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQuant_BNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMed_BNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Med_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMed_BNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Med_BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQuant_CNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Quant_CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQuant_CNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMed_CNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Med_CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMed_CNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Med_CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQuant_DNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Quant_DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQuant_DNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Quant_DColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMed_DNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Med_DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMed_DNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Med_DColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_PerfilNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Cod_PerfilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_PerfilNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Cod_PerfilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCorte_RectoNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Corte_RectoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCorte_RectoNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Corte_RectoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCorte_InclinadoNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.Corte_InclinadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCorte_InclinadoNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.Corte_InclinadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCruzetaNull() As Boolean
            Return Me.IsNull(Me.tablePERFIL_VD_DOCUMENTO.CruzetaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCruzetaNull()
            Me(Me.tablePERFIL_VD_DOCUMENTO.CruzetaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DOCUMENTO_WORK_LN_2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDOCUMENTO_WORK_LN_2 = CType(Me.Table,DOCUMENTO_WORK_LN_2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodAuto() As Integer
            Get
                Return CType(Me(Me.tableDOCUMENTO_WORK_LN_2.CodAutoColumn),Integer)
            End Get
            Set
                Me(Me.tableDOCUMENTO_WORK_LN_2.CodAutoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
