Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAGAMENTO_AUTO_CLI_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cheque() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ChequeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cheque' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Num_Cheque() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Num_ChequeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Num_Cheque' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Num_ChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Banco' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Numerario() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.NumerarioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numerario' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.NumerarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Transferencia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.TransferenciaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transferencia' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.TransferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Num_Conta_Trf() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Num_Conta_TrfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Num_Conta_Trf' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Num_Conta_TrfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Letras() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.LetrasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Letras' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.LetrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OPrinted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.OPrintedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPrinted' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.OPrintedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor_Pagamento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Valor_PagamentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor_Pagamento' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Valor_PagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Extenso() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ExtensoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Extenso' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ExtensoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DescontoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DescontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GrandTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.GrandTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrandTotal' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.GrandTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Debito() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DebitoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debito' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DebitoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ENCCONTAS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ENCCONTASColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ENCCONTAS' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ENCCONTASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescPercent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DescPercentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescPercent' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DescPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataCheque() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DataChequeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCheque' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DataChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Cod_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Cliente' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Cod_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Credito() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CreditoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credito' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Letra() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Cod_LetraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Letra' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Cod_LetraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreditoAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CreditoAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditoAnterior' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CreditoAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VAtribuido() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.VAtribuidoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAtribuido' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.VAtribuidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PgPConta() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.PgPContaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PgPConta' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.PgPContaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportCont() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ExportContColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportCont' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ExportContColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Documentos() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DocumentosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Documentos' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DocumentosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Criado() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CriadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Criado' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CriadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modificado() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ModificadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificado' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ModificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NaoReconciliado() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.NaoReconciliadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NaoReconciliado' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.NaoReconciliadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Depositado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DepositadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Depositado' in table 'PAGAMENTO_AUTO_CLI_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAGAMENTO_AUTO_CLI_CB.DepositadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tablePAGAMENTO_AUTO_CLI_CB.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_EmissaoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.Data_EmissaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_EmissaoNull()
            Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Data_EmissaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNome_ClienteNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.Nome_ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNome_ClienteNull()
            Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Nome_ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChequeNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.ChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChequeNull()
            Me(Me.tablePAGAMENTO_AUTO_CLI_CB.ChequeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNum_ChequeNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.Num_ChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNum_ChequeNull()
            Me(Me.tablePAGAMENTO_AUTO_CLI_CB.Num_ChequeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBancoNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.BancoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBancoNull()
            Me(Me.tablePAGAMENTO_AUTO_CLI_CB.BancoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNumerarioNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.NumerarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNumerarioNull()
            Me(Me.tablePAGAMENTO_AUTO_CLI_CB.NumerarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTransferenciaNull() As Boolean
            Return Me.IsNull(Me.tablePAGAMENTO_AUTO_CLI_CB.TransferenciaColumn)
        End Function
        
    End Class
    
End Class
