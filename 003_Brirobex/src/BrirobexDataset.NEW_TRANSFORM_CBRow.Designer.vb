Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RINCAO_VD_DOCUMENTORow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fim() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.FimColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fim' in table 'RINCAO_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.FimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vertical() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.VerticalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vertical' in table 'RINCAO_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.VerticalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Horizontal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.HorizontalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Horizontal' in table 'RINCAO_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.HorizontalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Margem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRINCAO_VD_DOCUMENTO.MargemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Margem' in table 'RINCAO_VD_DOCUMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRINCAO_VD_DOCUMENTO.MargemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLinha_DocNull() As Boolean
            Return Me.IsNull(Me.tableRINCAO_VD_DOCUMENTO.Linha_DocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLinha_DocNull()
            Me(Me.tableRINCAO_VD_DOCUMENTO.Linha_DocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLarguraNull() As Boolean
            Return Me.IsNull(Me.tableRINCAO_VD_DOCUMENTO.LarguraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLarguraNull()
            Me(Me.tableRINCAO_VD_DOCUMENTO.LarguraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsInicioNull() As Boolean
            Return Me.IsNull(Me.tableRINCAO_VD_DOCUMENTO.InicioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetInicioNull()
            Me(Me.tableRINCAO_VD_DOCUMENTO.InicioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFimNull() As Boolean
            Return Me.IsNull(Me.tableRINCAO_VD_DOCUMENTO.FimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFimNull()
            Me(Me.tableRINCAO_VD_DOCUMENTO.FimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVerticalNull() As Boolean
            Return Me.IsNull(Me.tableRINCAO_VD_DOCUMENTO.VerticalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVerticalNull()
            Me(Me.tableRINCAO_VD_DOCUMENTO.VerticalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHorizontalNull() As Boolean
            Return Me.IsNull(Me.tableRINCAO_VD_DOCUMENTO.HorizontalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHorizontalNull()
            Me(Me.tableRINCAO_VD_DOCUMENTO.HorizontalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMargemNull() As Boolean
            Return Me.IsNull(Me.tableRINCAO_VD_DOCUMENTO.MargemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMargemNull()
            Me(Me.tableRINCAO_VD_DOCUMENTO.MargemColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class NEW_TRANSFORM_CBRow
        Inherits Global.System.Data.DataRow
        
        Private tableNEW_TRANSFORM_CB As NEW_TRANSFORM_CBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNEW_TRANSFORM_CB = CType(Me.Table,NEW_TRANSFORM_CBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableNEW_TRANSFORM_CB.IDColumn),Long)
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As String
            Get
                Return CType(Me(Me.tableNEW_TRANSFORM_CB.CodigoColumn),String)
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MdCalculo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.MdCalculoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MdCalculo' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.MdCalculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoTR() As String
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.TipoTRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoTR' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.TipoTRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modificado() As String
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.ModificadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificado' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.ModificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Automatico() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.AutomaticoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Automatico' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.AutomaticoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PAgravar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.PAgravarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAgravar' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.PAgravarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Automatico_DP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.Automatico_DPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Automatico_DP' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.Automatico_DPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID_TB_Precos() As Long
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.ID_TB_PrecosColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TB_Precos' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.ID_TB_PrecosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HasArestasOmissao() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.HasArestasOmissaoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasArestasOmissao' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.HasArestasOmissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NArestasAlt() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.NArestasAltColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NArestasAlt' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.NArestasAltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NArestasLarg() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.NArestasLargColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NArestasLarg' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.NArestasLargColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArestaMM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.ArestaMMColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArestaMM' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.ArestaMMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArestaMM_2() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.ArestaMM_2Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArestaMM_2' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.ArestaMM_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArestaMM_3() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableNEW_TRANSFORM_CB.ArestaMM_3Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArestaMM_3' in table 'NEW_TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNEW_TRANSFORM_CB.ArestaMM_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TBPRECOS_CBRow() As TBPRECOS_CBRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("TBPRECOS_CB_NEW_TRANSFORM_CB")),TBPRECOS_CBRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("TBPRECOS_CB_NEW_TRANSFORM_CB"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableNEW_TRANSFORM_CB.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMdCalculoNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.MdCalculoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMdCalculoNull()
            Me(Me.tableNEW_TRANSFORM_CB.MdCalculoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipoTRNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.TipoTRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipoTRNull()
            Me(Me.tableNEW_TRANSFORM_CB.TipoTRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModificadoNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.ModificadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModificadoNull()
            Me(Me.tableNEW_TRANSFORM_CB.ModificadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAutomaticoNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.AutomaticoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAutomaticoNull()
            Me(Me.tableNEW_TRANSFORM_CB.AutomaticoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPAgravarNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.PAgravarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPAgravarNull()
            Me(Me.tableNEW_TRANSFORM_CB.PAgravarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAutomatico_DPNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.Automatico_DPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAutomatico_DPNull()
            Me(Me.tableNEW_TRANSFORM_CB.Automatico_DPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsID_TB_PrecosNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.ID_TB_PrecosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetID_TB_PrecosNull()
            Me(Me.tableNEW_TRANSFORM_CB.ID_TB_PrecosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHasArestasOmissaoNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.HasArestasOmissaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHasArestasOmissaoNull()
            Me(Me.tableNEW_TRANSFORM_CB.HasArestasOmissaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNArestasAltNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.NArestasAltColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNArestasAltNull()
            Me(Me.tableNEW_TRANSFORM_CB.NArestasAltColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNArestasLargNull() As Boolean
            Return Me.IsNull(Me.tableNEW_TRANSFORM_CB.NArestasLargColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNArestasLargNull()
            Me(Me.tableNEW_TRANSFORM_CB.NArestasLargColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
