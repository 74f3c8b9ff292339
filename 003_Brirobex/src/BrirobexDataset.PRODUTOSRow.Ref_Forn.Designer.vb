Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PRODUTOSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ref_Forn() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Ref_FornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_Forn' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Ref_FornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pelicula() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.PeliculaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pelicula' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.PeliculaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Espessura2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Espessura2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Espessura2' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Espessura2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Camara() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CamaraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Camara' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CamaraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pelicula2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Pelicula2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pelicula2' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Pelicula2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Espessura3() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Espessura3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Espessura3' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Espessura3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Existencias() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.ExistenciasColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existencias' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.ExistenciasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Existen_Dispon() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Existen_DisponColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existen_Dispon' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Existen_DisponColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Existen_Encom() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Existen_EncomColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existen_Encom' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Existen_EncomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Existen_Min() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Existen_MinColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existen_Min' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Existen_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CBarras() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CBarrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBarras' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CBarrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modificado() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.ModificadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificado' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.ModificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpPeca() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.TpPecaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpPeca' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.TpPecaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GrupoContab() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.GrupoContabColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrupoContab' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.GrupoContabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Move_Stock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Move_StockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Move_Stock' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Move_StockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prioritario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.PrioritarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prioritario' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.PrioritarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quant_Etiq_Print() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Quant_Etiq_PrintColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quant_Etiq_Print' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Quant_Etiq_PrintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpTemperado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.TpTemperadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpTemperado' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.TpTemperadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoProd() As String
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.TipoProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoProd' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.TipoProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cons_Silica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.Cons_SilicaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cons_Silica' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.Cons_SilicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Activo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.ActivoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Activo' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.ActivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CxButylKgM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CxButylKgMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CxButylKgM' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CxButylKgMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CxMontagemKgM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CxMontagemKgMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CxMontagemKgM' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CxMontagemKgMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CxSilicaKgM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.CxSilicaKgMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CxSilicaKgM' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.CxSilicaKgMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DesperdicioRetCh_X() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.DesperdicioRetCh_XColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesperdicioRetCh_X' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.DesperdicioRetCh_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DesperdicioRetCh_Y() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePRODUTOS.DesperdicioRetCh_YColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesperdicioRetCh_Y' in table 'PRODUTOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePRODUTOS.DesperdicioRetCh_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ARMAZENSRow() As ARMAZENSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__Armaze__74444068")),ARMAZENSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__Armaze__74444068"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CATEGORIASRow() As CATEGORIASRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__Catego__7167D3BD")),CATEGORIASRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__Catego__7167D3BD"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CAVALETESRow() As CAVALETESRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__Cavale__753864A1")),CAVALETESRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__Cavale__753864A1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CORESRow() As CORESRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__Cor__73501C2F")),CORESRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__Cor__73501C2F"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TIPOS_IVARow() As TIPOS_IVARow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__IVA__7814D14C")),TIPOS_IVARow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__IVA__7814D14C"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UMEDIDARowByFK__PRODUTOS__UM_Com__762C88DA() As UMEDIDARow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__UM_Com__762C88DA")),UMEDIDARow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__UM_Com__762C88DA"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UMEDIDARowByFK__PRODUTOS__UM_Ven__7720AD13() As UMEDIDARow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__UM_Ven__7720AD13")),UMEDIDARow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__UM_Ven__7720AD13"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MODO_CALCULORowByFK__PRODUTOS__ModoCalculo__7720AD13() As MODO_CALCULORow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__PRODUTOS__ModoCalculo__7720AD13")),MODO_CALCULORow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__PRODUTOS__ModoCalculo__7720AD13"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tablePRODUTOS.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tablePRODUTOS.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCategoriaNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.CategoriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCategoriaNull()
            Me(Me.tablePRODUTOS.CategoriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipo_Prod_1Null() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.Tipo_Prod_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipo_Prod_1Null()
            Me(Me.tablePRODUTOS.Tipo_Prod_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipo_Prod_2Null() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.Tipo_Prod_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipo_Prod_2Null()
            Me(Me.tablePRODUTOS.Tipo_Prod_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipo_Prod_3Null() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.Tipo_Prod_3Column)
        End Function
        
    End Class
    
End Class
