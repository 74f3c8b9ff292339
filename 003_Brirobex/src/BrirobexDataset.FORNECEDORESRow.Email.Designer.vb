Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FORNECEDORESRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telefone_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Telefone_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Telefone_1' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Telefone_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telefone_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Telefone_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Telefone_2' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Telefone_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telemovel() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.TelemovelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Telemovel' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.TelemovelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NIF() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.NIFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NIF' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.NIFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Criacao() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Data_CriacaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Criacao' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Data_CriacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Criado_por() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Criado_porColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Criado_por' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Criado_porColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pais() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.PaisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pais' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.PaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Moeda() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.MoedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moeda' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.MoedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pagamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.PagamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pagamento' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.PagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Dia_Pagamento() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Dia_PagamentoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dia_Pagamento' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Dia_PagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Activo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.ActivoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Activo' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.ActivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Nome_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome_Banco' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Nome_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NIB() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.NIBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NIB' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.NIBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Morada_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Morada_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Morada_Banco' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Morada_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Localidade_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Localidade_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Localidade_Banco' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Localidade_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Postal_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Cod_Postal_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Postal_Banco' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Cod_Postal_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Distrito_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Distrito_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distrito_Banco' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Distrito_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Regime_IVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Regime_IVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Regime_IVA' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Regime_IVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Serie_Facturas() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Serie_FacturasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serie_Facturas' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Serie_FacturasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NCopias() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.NCopiasColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NCopias' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.NCopiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_PP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Desconto_PPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_PP' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Desconto_PPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent_IRS_Serie_A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Percent_IRS_Serie_AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent_IRS_Serie_A' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Percent_IRS_Serie_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IBAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.IBANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IBAN' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.IBANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SWIFT() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.SWIFTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SWIFT' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.SWIFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nacional() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.NacionalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nacional' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.NacionalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Estrangeiro() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.EstrangeiroColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estrangeiro' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.EstrangeiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Desconto_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_1' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Desconto_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Desconto_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_2' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Desconto_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Desconto_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_3' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Desconto_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Manual() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.Codigo_ManualColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo_Manual' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.Codigo_ManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Contacto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.ContactoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contacto' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.ContactoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property www() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.wwwColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'www' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.wwwColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FornecedorPP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.FornecedorPPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FornecedorPP' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.FornecedorPPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Return CType(Me(Me.tableFORNECEDORES.CodigoColumn),Long)
            End Get
            Set
                Me(Me.tableFORNECEDORES.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SelfBillingIndicator() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFORNECEDORES.SelfBillingIndicatorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelfBillingIndicator' in table 'FORNECEDORES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFORNECEDORES.SelfBillingIndicatorColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
