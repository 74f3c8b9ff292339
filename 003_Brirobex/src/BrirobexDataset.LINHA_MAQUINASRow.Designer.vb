Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MAQUINASRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Max_Chapa_Y() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMAQUINAS.Max_Chapa_YColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Max_Chapa_Y' in table 'MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMAQUINAS.Max_Chapa_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property N_Niveis() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMAQUINAS.N_NiveisColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_Niveis' in table 'MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMAQUINAS.N_NiveisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Posicao_Chapa() As String
            Get
                Try 
                    Return CType(Me(Me.tableMAQUINAS.Posicao_ChapaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Posicao_Chapa' in table 'MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMAQUINAS.Posicao_ChapaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Corte_Maximo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMAQUINAS.Corte_MaximoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corte_Maximo' in table 'MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMAQUINAS.Corte_MaximoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FABRICANTES_MAQUINASRow() As FABRICANTES_MAQUINASRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__MAQUINAS__Codigo__2D487EF1")),FABRICANTES_MAQUINASRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__MAQUINAS__Codigo__2D487EF1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigo_FabricanteNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.Codigo_FabricanteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigo_FabricanteNull()
            Me(Me.tableMAQUINAS.Codigo_FabricanteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModeloNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.ModeloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModeloNull()
            Me(Me.tableMAQUINAS.ModeloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsComunicacaoNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.ComunicacaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetComunicacaoNull()
            Me(Me.tableMAQUINAS.ComunicacaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMax_Chapa_XNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.Max_Chapa_XColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMax_Chapa_XNull()
            Me(Me.tableMAQUINAS.Max_Chapa_XColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMax_Chapa_YNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.Max_Chapa_YColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMax_Chapa_YNull()
            Me(Me.tableMAQUINAS.Max_Chapa_YColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsN_NiveisNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.N_NiveisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetN_NiveisNull()
            Me(Me.tableMAQUINAS.N_NiveisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPosicao_ChapaNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.Posicao_ChapaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPosicao_ChapaNull()
            Me(Me.tableMAQUINAS.Posicao_ChapaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCorte_MaximoNull() As Boolean
            Return Me.IsNull(Me.tableMAQUINAS.Corte_MaximoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCorte_MaximoNull()
            Me(Me.tableMAQUINAS.Corte_MaximoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetLINHA_MAQUINASRows() As LINHA_MAQUINASRow()
            If (Me.Table.ChildRelations("FK__LINHA_MAQ__Maqui__31190FD5") Is Nothing) Then
                Return New LINHA_MAQUINASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__LINHA_MAQ__Maqui__31190FD5")),LINHA_MAQUINASRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LINHA_MAQUINASRow
        Inherits Global.System.Data.DataRow
        
        Private tableLINHA_MAQUINAS As LINHA_MAQUINASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLINHA_MAQUINAS = CType(Me.Table,LINHA_MAQUINASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tableLINHA_MAQUINAS.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableLINHA_MAQUINAS.Codigo_AutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableLINHA_MAQUINAS.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'LINHA_MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINHA_MAQUINAS.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fabricante() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLINHA_MAQUINAS.FabricanteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fabricante' in table 'LINHA_MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINHA_MAQUINAS.FabricanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Maquina() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLINHA_MAQUINAS.MaquinaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Maquina' in table 'LINHA_MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINHA_MAQUINAS.MaquinaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pasta_OPT() As String
            Get
                Try 
                    Return CType(Me(Me.tableLINHA_MAQUINAS.Pasta_OPTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pasta_OPT' in table 'LINHA_MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINHA_MAQUINAS.Pasta_OPTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Predefinicao() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLINHA_MAQUINAS.PredefinicaoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Predefinicao' in table 'LINHA_MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINHA_MAQUINAS.PredefinicaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Posicao_Chapa() As String
            Get
                Try 
                    Return CType(Me(Me.tableLINHA_MAQUINAS.Posicao_ChapaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Posicao_Chapa' in table 'LINHA_MAQUINAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINHA_MAQUINAS.Posicao_ChapaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FABRICANTES_MAQUINASRow() As FABRICANTES_MAQUINASRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__LINHA_MAQ__Fabri__3024EB9C")),FABRICANTES_MAQUINASRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__LINHA_MAQ__Fabri__3024EB9C"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MAQUINASRow() As MAQUINASRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__LINHA_MAQ__Maqui__31190FD5")),MAQUINASRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__LINHA_MAQ__Maqui__31190FD5"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableLINHA_MAQUINAS.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableLINHA_MAQUINAS.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFabricanteNull() As Boolean
            Return Me.IsNull(Me.tableLINHA_MAQUINAS.FabricanteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFabricanteNull()
            Me(Me.tableLINHA_MAQUINAS.FabricanteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMaquinaNull() As Boolean
            Return Me.IsNull(Me.tableLINHA_MAQUINAS.MaquinaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMaquinaNull()
            Me(Me.tableLINHA_MAQUINAS.MaquinaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPasta_OPTNull() As Boolean
            Return Me.IsNull(Me.tableLINHA_MAQUINAS.Pasta_OPTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPasta_OPTNull()
            Me(Me.tableLINHA_MAQUINAS.Pasta_OPTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPredefinicaoNull() As Boolean
            Return Me.IsNull(Me.tableLINHA_MAQUINAS.PredefinicaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPredefinicaoNull()
            Me(Me.tableLINHA_MAQUINAS.PredefinicaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPosicao_ChapaNull() As Boolean
            Return Me.IsNull(Me.tableLINHA_MAQUINAS.Posicao_ChapaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPosicao_ChapaNull()
            Me(Me.tableLINHA_MAQUINAS.Posicao_ChapaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class View_MaquinasRow
        Inherits Global.System.Data.DataRow
        
        Private tableView_Maquinas As View_MaquinasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableView_Maquinas = CType(Me.Table,View_MaquinasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Predefinicao() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.PredefinicaoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Predefinicao' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.PredefinicaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pasta_OPT() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.Pasta_OPTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pasta_OPT' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.Pasta_OPTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Comunicacao() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.ComunicacaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comunicacao' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.ComunicacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Max_Chapa_X() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.Max_Chapa_XColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Max_Chapa_X' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.Max_Chapa_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Max_Chapa_Y() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.Max_Chapa_YColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Max_Chapa_Y' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.Max_Chapa_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property N_Niveis() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.N_NiveisColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_Niveis' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.N_NiveisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DFabricante() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.DFabricanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DFabricante' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.DFabricanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modelo() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.ModeloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modelo' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.ModeloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Posicao_Chapa() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_Maquinas.Posicao_ChapaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Posicao_Chapa' in table 'View_Maquinas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_Maquinas.Posicao_ChapaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
