Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CONFIGURACOESRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SimbMoeda() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.SimbMoedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimbMoeda' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.SimbMoedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ReStockAuto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.ReStockAutoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReStockAuto' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.ReStockAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescStockAuto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DescStockAutoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescStockAuto' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DescStockAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_Topos_RT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Desconto_Topos_RTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_Topos_RT' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Desconto_Topos_RTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_Topos_INC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Desconto_Topos_INCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_Topos_INC' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Desconto_Topos_INCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Entidade() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.EntidadeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entidade' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.EntidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubEntidade() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.SubEntidadeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubEntidade' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.SubEntidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gerar_Ref_MB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Gerar_Ref_MBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gerar_Ref_MB' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Gerar_Ref_MBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Factura_Multiplos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Factura_MultiplosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factura_Multiplos' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Factura_MultiplosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Simples() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Multiplo_SimplesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Simples' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Multiplo_SimplesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Duplo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Multiplo_DuploColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Duplo' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Multiplo_DuploColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Triplo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Multiplo_TriploColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Triplo' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Multiplo_TriploColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Temperado() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Multiplo_TemperadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Temperado' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Multiplo_TemperadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Impresso() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Multiplo_ImpressoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Impresso' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Multiplo_ImpressoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaVImin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AreaVIminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaVImin' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AreaVIminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrAMVI() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgrAMVIColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrAMVI' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgrAMVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LimAgrAMVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.LimAgrAMVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LimAgrAMVI' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.LimAgrAMVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaVLmin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AreaVLminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaVLmin' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AreaVLminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrAMVL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgrAMVLColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrAMVL' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgrAMVLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LimAgrAMVL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.LimAgrAMVLColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LimAgrAMVL' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.LimAgrAMVLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Laminado() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Multiplo_LaminadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Laminado' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Multiplo_LaminadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconta_Topos_Perfil() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Desconta_Topos_PerfilColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconta_Topos_Perfil' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Desconta_Topos_PerfilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SMTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.SMTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMTP' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.SMTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FROMEMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.FROMEMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FROMEMAIL' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.FROMEMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property USERNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.USERNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'USERNAME' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.USERNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property USERPASS() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.USERPASSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'USERPASS' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.USERPASSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EMAILNOTIFICAR() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.EMAILNOTIFICARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMAILNOTIFICAR' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.EMAILNOTIFICARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NotificaChequesDepositar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.NotificaChequesDepositarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotificaChequesDepositar' in table 'CONFIGURACOES' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.NotificaChequesDepositarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NotificaChequesDescontar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.NotificaChequesDescontarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotificaChequesDescontar' in table 'CONFIGURACOES' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.NotificaChequesDescontarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NotificaLetrasVencer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.NotificaLetrasVencerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotificaLetrasVencer' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.NotificaLetrasVencerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NotificaLetrasReformar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.NotificaLetrasReformarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotificaLetrasReformar' in table 'CONFIGURACOES' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.NotificaLetrasReformarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataNotificacaoChequesDep() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DataNotificacaoChequesDepColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataNotificacaoChequesDep' in table 'CONFIGURACOES' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DataNotificacaoChequesDepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataNotificacaoChequesDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DataNotificacaoChequesDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataNotificacaoChequesDesc' in table 'CONFIGURACOES' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DataNotificacaoChequesDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataNotificacaoLetrasVen() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DataNotificacaoLetrasVenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataNotificacaoLetrasVen' in table 'CONFIGURACOES' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DataNotificacaoLetrasVenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataNotificacaoLetrasRef() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DataNotificacaoLetrasRefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataNotificacaoLetrasRef' in table 'CONFIGURACOES' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DataNotificacaoLetrasRefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MoedaSec() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.MoedaSecColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoedaSec' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.MoedaSecColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
