Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PRODUTOSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMove_StockNull()
            Me(Me.tablePRODUTOS.Move_StockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrioritarioNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.PrioritarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrioritarioNull()
            Me(Me.tablePRODUTOS.PrioritarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipoNull()
            Me(Me.tablePRODUTOS.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQuant_Etiq_PrintNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.Quant_Etiq_PrintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQuant_Etiq_PrintNull()
            Me(Me.tablePRODUTOS.Quant_Etiq_PrintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTpTemperadoNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.TpTemperadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTpTemperadoNull()
            Me(Me.tablePRODUTOS.TpTemperadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipoProdNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.TipoProdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipoProdNull()
            Me(Me.tablePRODUTOS.TipoProdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCons_SilicaNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.Cons_SilicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCons_SilicaNull()
            Me(Me.tablePRODUTOS.Cons_SilicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsActivoNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.ActivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetActivoNull()
            Me(Me.tablePRODUTOS.ActivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCxButylKgMNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.CxButylKgMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCxButylKgMNull()
            Me(Me.tablePRODUTOS.CxButylKgMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCxMontagemKgMNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.CxMontagemKgMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCxMontagemKgMNull()
            Me(Me.tablePRODUTOS.CxMontagemKgMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCxSilicaKgMNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.CxSilicaKgMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCxSilicaKgMNull()
            Me(Me.tablePRODUTOS.CxSilicaKgMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDesperdicioRetCh_XNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.DesperdicioRetCh_XColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDesperdicioRetCh_XNull()
            Me(Me.tablePRODUTOS.DesperdicioRetCh_XColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDesperdicioRetCh_YNull() As Boolean
            Return Me.IsNull(Me.tablePRODUTOS.DesperdicioRetCh_YColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDesperdicioRetCh_YNull()
            Me(Me.tablePRODUTOS.DesperdicioRetCh_YColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetPRODUTOS_CLIENTESRows() As PRODUTOS_CLIENTESRow()
            If (Me.Table.ChildRelations("PRODUTOS_CLIENTES_PRODUTOS") Is Nothing) Then
                Return New PRODUTOS_CLIENTESRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("PRODUTOS_CLIENTES_PRODUTOS")),PRODUTOS_CLIENTESRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetPRODUTOS_FORNECEDORESRows() As PRODUTOS_FORNECEDORESRow()
            If (Me.Table.ChildRelations("FK__PRODUTOS___CodPr__190BB0C3") Is Nothing) Then
                Return New PRODUTOS_FORNECEDORESRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__PRODUTOS___CodPr__190BB0C3")),PRODUTOS_FORNECEDORESRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetSTOCKLOTESRows() As STOCKLOTESRow()
            If (Me.Table.ChildRelations("PRODUTOS_STOCKLOTES") Is Nothing) Then
                Return New STOCKLOTESRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("PRODUTOS_STOCKLOTES")),STOCKLOTESRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class MODO_CALCULORow
        Inherits Global.System.Data.DataRow
        
        Private tableMODO_CALCULO As MODO_CALCULODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMODO_CALCULO = CType(Me.Table,MODO_CALCULODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Modo() As Integer
            Get
                Return CType(Me(Me.tableMODO_CALCULO.Cod_ModoColumn),Integer)
            End Get
            Set
                Me(Me.tableMODO_CALCULO.Cod_ModoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableMODO_CALCULO.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'MODO_CALCULO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMODO_CALCULO.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Unid() As String
            Get
                Try 
                    Return CType(Me(Me.tableMODO_CALCULO.UnidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unid' in table 'MODO_CALCULO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMODO_CALCULO.UnidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableMODO_CALCULO.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableMODO_CALCULO.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUnidNull() As Boolean
            Return Me.IsNull(Me.tableMODO_CALCULO.UnidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUnidNull()
            Me(Me.tableMODO_CALCULO.UnidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetTRANSFORM_CBRows() As TRANSFORM_CBRow()
            If (Me.Table.ChildRelations("FK__TRANSFORM__MdCal__5EDF0F2E") Is Nothing) Then
                Return New TRANSFORM_CBRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__TRANSFORM__MdCal__5EDF0F2E")),TRANSFORM_CBRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetPRODUTOSRowsByFK__PRODUTOS__ModoCalculo__7720AD13() As PRODUTOSRow()
            If (Me.Table.ChildRelations("FK__PRODUTOS__ModoCalculo__7720AD13") Is Nothing) Then
                Return New PRODUTOSRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__PRODUTOS__ModoCalculo__7720AD13")),PRODUTOSRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AGDIMENSIONAISRow
        Inherits Global.System.Data.DataRow
        
        Private tableAGDIMENSIONAIS As AGDIMENSIONAISDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAGDIMENSIONAIS = CType(Me.Table,AGDIMENSIONAISDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Integer
            Get
                Return CType(Me(Me.tableAGDIMENSIONAIS.CodigoColumn),Integer)
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Categ_Prod() As String
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.Categ_ProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Categ_Prod' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.Categ_ProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.AreaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.AreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VImport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.VImportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VImport' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.VImportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VMin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.VMinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VMin' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.VMinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpArea() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.TpAreaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpArea' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.TpAreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpMtLnr() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.TpMtLnrColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpMtLnr' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.TpMtLnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgPercent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.AgPercentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgPercent' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.AgPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgValor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.AgValorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgValor' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.AgValorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgMin() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.AgMinColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgMin' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.AgMinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Metros() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.MetrosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Metros' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.MetrosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpCaixaAr() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.TpCaixaArColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpCaixaAr' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.TpCaixaArColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpEspessuraSup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.TpEspessuraSupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpEspessuraSup' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.TpEspessuraSupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TpLadoSup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.TpLadoSupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TpLadoSup' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.TpLadoSupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VCaixa() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.VCaixaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCaixa' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.VCaixaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
