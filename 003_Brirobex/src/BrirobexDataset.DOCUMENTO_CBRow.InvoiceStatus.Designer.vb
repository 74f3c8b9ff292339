Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property InvoiceStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.InvoiceStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvoiceStatus' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.InvoiceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hash() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.HashColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hash' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.HashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HashControl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.HashControlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HashControl' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.HashControlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Contencioso() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.ContenciosoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contencioso' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.ContenciosoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VPendente() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.VPendenteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPendente' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.VPendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataVencimento() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.DataVencimentoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataVencimento' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.DataVencimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_XML() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_XMLColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_XML' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_XMLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property intNumero() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.intNumeroColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intNumero' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.intNumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property InEdit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.InEditColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InEdit' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.InEditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.VendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vendedor' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.VendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataPago() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.DataPagoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPago' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.DataPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PagoPor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.PagoPorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PagoPor' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.PagoPorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodPagamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.CodPagamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodPagamento' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.CodPagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Taxa_Iva() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Taxa_IvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Taxa_Iva' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Taxa_IvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cond_Pagamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Cond_PagamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cond_Pagamento' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Cond_PagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RIsencao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.RIsencaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RIsencao' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.RIsencaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NIF() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.NIFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NIF' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.NIFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoDespesa() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.TipoDespesaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDespesa' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.TipoDespesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SentAT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.SentATColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SentAT' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.SentATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Serie() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.SerieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serie' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.SerieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ATDocCodeID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.ATDocCodeIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ATDocCodeID' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.ATDocCodeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent_Retencao() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Percent_RetencaoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent_Retencao' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Percent_RetencaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor_Retencao() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Valor_RetencaoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor_Retencao' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Valor_RetencaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Total_Sem_Retencao() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Total_Sem_RetencaoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Sem_Retencao' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Total_Sem_RetencaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sinal() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.SinalColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sinal' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.SinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EstOrcamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.EstOrcamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstOrcamento' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.EstOrcamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Contacto() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Cod_ContactoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Contacto' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Cod_ContactoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Referencia_MB() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Referencia_MBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Referencia_MB' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Referencia_MBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cambio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.CambioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cambio' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.CambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Moeda() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.MoedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moeda' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.MoedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MoedaSec() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.MoedaSecColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoedaSec' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.MoedaSecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Zona_Cliente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Zona_ClienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Zona_Cliente' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Zona_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IMG() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.IMGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMG' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.IMGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TIPOS_DOCUMENTOSRow() As TIPOS_DOCUMENTOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_DOCUMENTO_CB_TIPOS_DOCUMENTOS")),TIPOS_DOCUMENTOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_DOCUMENTO_CB_TIPOS_DOCUMENTOS"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_CB.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tableDOCUMENTO_CB.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_PedidoNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_CB.Data_PedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_PedidoNull()
            Me(Me.tableDOCUMENTO_CB.Data_PedidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_EntregaNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_CB.Data_EntregaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_EntregaNull()
            Me(Me.tableDOCUMENTO_CB.Data_EntregaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRequisicaoNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_CB.RequisicaoColumn)
        End Function
        
    End Class
    
End Class
