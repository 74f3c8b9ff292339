Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CONFIGURACOESRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrAMVD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgrAMVDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrAMVD' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgrAMVDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LimAgrAMVD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.LimAgrAMVDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LimAgrAMVD' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.LimAgrAMVDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrAMVT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgrAMVTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrAMVT' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgrAMVTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LimAgrAMVT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.LimAgrAMVTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LimAgrAMVT' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.LimAgrAMVTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrAMVTMP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgrAMVTMPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrAMVTMP' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgrAMVTMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LimAgrAMVTMP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.LimAgrAMVTMPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LimAgrAMVTMP' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.LimAgrAMVTMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgravaWorks() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgravaWorksColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgravaWorks' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgravaWorksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescontosTotais() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DescontosTotaisColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescontosTotais' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DescontosTotaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgravaAcum() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AgravaAcumColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgravaAcum' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AgravaAcumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArredondaCmWorks() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.ArredondaCmWorksColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArredondaCmWorks' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.ArredondaCmWorksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GravaLinhaCurso() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.GravaLinhaCursoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GravaLinhaCurso' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.GravaLinhaCursoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescontosTProd() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DescontosTProdColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescontosTProd' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DescontosTProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrintOpt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.PrintOptColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintOpt' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.PrintOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PdfPrinter() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.PdfPrinterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PdfPrinter' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.PdfPrinterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreditPass() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.CreditPassColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditPass' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.CreditPassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DesbloqueiaCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.DesbloqueiaClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesbloqueiaCliente' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.DesbloqueiaClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaMinPrecoBase() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.AreaMinPrecoBaseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaMinPrecoBase' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.AreaMinPrecoBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BloqCliAutoLmCredito() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.BloqCliAutoLmCreditoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloqCliAutoLmCredito' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.BloqCliAutoLmCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PassConfs() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.PassConfsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassConfs' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.PassConfsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PassEditDoc() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.PassEditDocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassEditDoc' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.PassEditDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Corta_Vidros_Extra() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Corta_Vidros_ExtraColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Corta_Vidros_Extra' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Corta_Vidros_ExtraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Usar_Lote_Interno() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Usar_Lote_InternoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Usar_Lote_Interno' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Usar_Lote_InternoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent_Extra() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.Percent_ExtraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent_Extra' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.Percent_ExtraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PBackup() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.PBackupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PBackup' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.PBackupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PBackupLocal() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.PBackupLocalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PBackupLocal' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.PBackupLocalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PPO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.PPOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PPO' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.PPOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FS_Paga() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.FS_PagaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FS_Paga' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.FS_PagaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CGuiasWBS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.CGuiasWBSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGuiasWBS' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.CGuiasWBSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubUserAT() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.SubUserATColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubUserAT' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.SubUserATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubUserATpwd() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.SubUserATpwdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubUserATpwd' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.SubUserATpwdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property pwdCertPFX() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.pwdCertPFXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pwdCertPFX' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.pwdCertPFXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CGuias_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.CGuias_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGuias_ON' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.CGuias_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ServerAT() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.ServerATColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServerAT' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.ServerATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CntDm() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.CntDmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CntDm' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.CntDmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdActualTotal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.QtdActualTotalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdActualTotal' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.QtdActualTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MarcarFimPedido() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONFIGURACOES.MarcarFimPedidoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MarcarFimPedido' in table 'CONFIGURACOES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONFIGURACOES.MarcarFimPedidoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
