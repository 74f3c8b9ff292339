Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,1433;Initial Catalog=Brirobex;User Id=sa;Password=sa;Encrypt=False")>  _
        Public ReadOnly Property BrirobexConnectionString() As String
            Get
                Return CType(Me("BrirobexConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,1433;Initial Catalog=Brirobex;User Id=sa;Password=sa;Encrypt=False")>  _
        Public ReadOnly Property Brirobex_Server() As String
            Get
                Return CType(Me("Brirobex_Server"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,1433;Initial Catalog=Brirobex;User Id=sa;Password=sa;Encrypt=False")>  _
        Public ReadOnly Property Brirobex_Express() As String
            Get
                Return CType(Me("Brirobex_Express"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Brirobex_vpn() As String
            Get
                Return CType(Me("Brirobex_vpn"),String)
            End Get
            Set
                Me("Brirobex_vpn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property vpn_server() As String
            Get
                Return CType(Me("vpn_server"),String)
            End Get
            Set
                Me("vpn_server") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property vpn_user() As String
            Get
                Return CType(Me("vpn_user"),String)
            End Get
            Set
                Me("vpn_user") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property vpn_pass() As String
            Get
                Return CType(Me("vpn_pass"),String)
            End Get
            Set
                Me("vpn_pass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Brirobex")>  _
        Public Property BDados() As String
            Get
                Return CType(Me("BDados"),String)
            End Get
            Set
                Me("BDados") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Utilizador() As String
            Get
                Return CType(Me("Utilizador"),String)
            End Get
            Set
                Me("Utilizador") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Reports")>  _
        Public Property Reports() As String
            Get
                Return CType(Me("Reports"),String)
            End Get
            Set
                Me("Reports") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("pt-PT")>  _
        Public Property idioma() As String
            Get
                Return CType(Me("idioma"),String)
            End Get
            Set
                Me("idioma") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Estilo() As String
            Get
                Return CType(Me("Estilo"),String)
            End Get
            Set
                Me("Estilo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ArtigoLivre() As String
            Get
                Return CType(Me("ArtigoLivre"),String)
            End Get
            Set
                Me("ArtigoLivre") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property AgrDimensMIN() As String
            Get
                Return CType(Me("AgrDimensMIN"),String)
            End Get
            Set
                Me("AgrDimensMIN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Opti_Pedal_Left() As String
            Get
                Return CType(Me("Opti_Pedal_Left"),String)
            End Get
            Set
                Me("Opti_Pedal_Left") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Opti_Pedal_Right() As String
            Get
                Return CType(Me("Opti_Pedal_Right"),String)
            End Get
            Set
                Me("Opti_Pedal_Right") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UsaPedal() As String
            Get
                Return CType(Me("UsaPedal"),String)
            End Get
            Set
                Me("UsaPedal") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2.5")>  _
        Public Property Var_Peso() As Double
            Get
                Return CType(Me("Var_Peso"),Double)
            End Get
            Set
                Me("Var_Peso") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VDescricaoProd() As Boolean
            Get
                Return CType(Me("VDescricaoProd"),Boolean)
            End Get
            Set
                Me("VDescricaoProd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MemPrecoWorks() As Boolean
            Get
                Return CType(Me("MemPrecoWorks"),Boolean)
            End Get
            Set
                Me("MemPrecoWorks") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MemLastPrice() As Boolean
            Get
                Return CType(Me("MemLastPrice"),Boolean)
            End Get
            Set
                Me("MemLastPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property GuardaLinha() As Boolean
            Get
                Return CType(Me("GuardaLinha"),Boolean)
            End Get
            Set
                Me("GuardaLinha") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Avanco_Chapa() As Boolean
            Get
                Return CType(Me("Avanco_Chapa"),Boolean)
            End Get
            Set
                Me("Avanco_Chapa") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Mostra_Medidas() As Boolean
            Get
                Return CType(Me("Mostra_Medidas"),Boolean)
            End Get
            Set
                Me("Mostra_Medidas") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Mostra_Posicao() As Boolean
            Get
                Return CType(Me("Mostra_Posicao"),Boolean)
            End Get
            Set
                Me("Mostra_Posicao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Mostra_Numeracao() As Boolean
            Get
                Return CType(Me("Mostra_Numeracao"),Boolean)
            End Get
            Set
                Me("Mostra_Numeracao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property MostraQtd() As Boolean
            Get
                Return CType(Me("MostraQtd"),Boolean)
            End Get
            Set
                Me("MostraQtd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MostraFimPedido() As Boolean
            Get
                Return CType(Me("MostraFimPedido"),Boolean)
            End Get
            Set
                Me("MostraFimPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightCyan")>  _
        Public Property Cor_Vidro_Inicio() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cor_Vidro_Inicio"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Cor_Vidro_Inicio") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightSteelBlue")>  _
        Public Property Cor_Vidro_Fim() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cor_Vidro_Fim"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Cor_Vidro_Fim") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Silver")>  _
        Public Property Cor_Desp_Inicio() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cor_Desp_Inicio"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Cor_Desp_Inicio") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Gray")>  _
        Public Property Cor_Desp_Fim() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cor_Desp_Fim"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Cor_Desp_Fim") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Cor_OF() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cor_OF"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Cor_OF") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property Cor_Medidas() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cor_Medidas"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Cor_Medidas") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property Cor_Contador() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cor_Contador"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Cor_Contador") = value
            End Set
        End Property


        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1:12300")>  _
        Public ReadOnly Property NtpServers() As String
            Get
                Return CType(Me("NtpServers"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:4422/SeriesWSService")>  _
        Public ReadOnly Property AT_SeriesWSServiceUrl() As String
            Get
                Return CType(Me("AT_SeriesWSServiceUrl"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1")>  _
        Public ReadOnly Property AT_DocumentosTransporteServer() As String
            Get
                Return CType(Me("AT_DocumentosTransporteServer"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>  _
        Public ReadOnly Property UpdateServerBak() As String
            Get
                Return CType(Me("UpdateServerBak"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://127.0.0.1/public_html/UPDATES/INO/update.txt")>  _
        Public ReadOnly Property UpdateFileNameBak() As String
            Get
                Return CType(Me("UpdateFileNameBak"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Brirobex.My.MySettings
            Get
                Return Global.Brirobex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
