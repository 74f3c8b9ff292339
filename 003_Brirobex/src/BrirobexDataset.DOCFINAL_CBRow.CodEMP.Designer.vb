Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCFINAL_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodEMP() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodEMPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEMP' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodEMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_EMP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_EMPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_EMP' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_EMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodENC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodENCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodENC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodENCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_ENC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_ENCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_ENC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_ENCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Liquidado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.LiquidadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Liquidado' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.LiquidadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDocFor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodDocForColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodDocFor' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodDocForColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataDocFor() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.DataDocForColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataDocFor' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.DataDocForColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vendedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.VendedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vendedor' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.VendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportCont() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.ExportContColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportCont' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.ExportContColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Emitir() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.EmitirColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Emitir' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.EmitirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area_Total_Optz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Area_Total_OptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area_Total_Optz' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Area_Total_OptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_Total_Optz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Peso_Total_OptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_Total_Optz' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Peso_Total_OptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_NC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Cod_NCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_NC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Cod_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_NC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_NCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_NC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Total_ML() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Total_MLColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_ML' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Total_MLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Conclusao() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Data_ConclusaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Conclusao' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Data_ConclusaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_FT_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_FT_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_FT_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_FT_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodFT_FC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodFT_FCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodFT_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodFT_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GRM_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_GRM_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GRM_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_GRM_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGRM_FC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodGRM_FCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGRM_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodGRM_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GT_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_GT_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GT_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_GT_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGT_FC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodGT_FCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGT_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodGT_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GTO_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_GTO_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GTO_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_GTO_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGTO_FC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodGTO_FCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGTO_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodGTO_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_VND_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_VND_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_VND_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_VND_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodVND_FC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodVND_FCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodVND_FC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodVND_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hash() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.HashColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hash' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.HashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tableDOCFINAL_CB.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_ClienteNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Cod_ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_ClienteNull()
            Me(Me.tableDOCFINAL_CB.Cod_ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_PedidoNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Data_PedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_PedidoNull()
            Me(Me.tableDOCFINAL_CB.Data_PedidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_EntregaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Data_EntregaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_EntregaNull()
            Me(Me.tableDOCFINAL_CB.Data_EntregaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRequisicaoNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.RequisicaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRequisicaoNull()
            Me(Me.tableDOCFINAL_CB.RequisicaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsArea_TotalNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Area_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetArea_TotalNull()
            Me(Me.tableDOCFINAL_CB.Area_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsN_LinhasNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.N_LinhasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetN_LinhasNull()
            Me(Me.tableDOCFINAL_CB.N_LinhasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTotal_PCNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Total_PCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTotal_PCNull()
            Me(Me.tableDOCFINAL_CB.Total_PCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModificadoNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.ModificadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModificadoNull()
            Me(Me.tableDOCFINAL_CB.ModificadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsObservacoesNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.ObservacoesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetObservacoesNull()
            Me(Me.tableDOCFINAL_CB.ObservacoesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNome_ClienteNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Nome_ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNome_ClienteNull()
            Me(Me.tableDOCFINAL_CB.Nome_ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCBarrasNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CBarrasColumn)
        End Function
        
    End Class
    
End Class
