' Defines the main ribbon window, which reads its update-server settings from the CONFIGURACOES
' table when the form is created and applies the user's saved visual style. Field initializers run
' in declaration order before the constructor body, so the database values exist before
' InitializeComponent runs. Closing this window ends the whole application.
Imports DevComponents.DotNetBar
Imports System.Net
Imports BrirobexDXFLib
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.SqlClient
Imports FensaRia
Imports System.Web
Imports System

Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Public CodMolde As String = "0"
    Public LinhasLote(500) As Linhas_Lote

    ''' <summary>
    ''' Each setting costs its own scalar query, and all five run every time a Principal instance is
    ''' constructed.
    ''' </summary>
    Dim BD_updateServer As String = CStr(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT BD_updateServer FROM CONFIGURACOES", "", "Erro ao verificar servidor de actualizações!", ""))
    Dim BD_updateFileName As String = CStr(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT BD_updateFileName FROM CONFIGURACOES", "", "Erro ao verificar ficheiro de actualização no servidor de actualizações!", ""))
    Dim BD_changesFileName As String = CStr(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT BD_changesFileName FROM CONFIGURACOES", "", "Erro ao verificar ficheiro de alterações no servidor de actualizações!", ""))
    Dim BD_updateUserName As String = CStr(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT BD_updateUserName FROM CONFIGURACOES", "", "Erro ao verificar utilizador do servidor de actualizações!", ""))
    ''' <summary>
    ''' The stored password is passed through SimpleCrypt before being kept.
    ''' </summary>
    Dim BD_updatePassword As String = Funcoes_Partilhadas.SimpleCrypt(CStr(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT BD_updatePassword FROM CONFIGURACOES", "", "Erro ao verificar password do servidor de actualizações!", "")))

    ''' <summary>
    ''' These copies depend on declaration order, because the BD_ fields above must already be
    ''' initialized when these lines run.
    ''' </summary>
    Dim updateServer As String = BD_updateServer
    Dim updateFileName As String = BD_updateFileName
    Dim changesFileName As String = BD_changesFileName
    Dim updateUserName As String = BD_updateUserName
    Dim updatePassword As String = BD_updatePassword

    Dim msgboxTitle As String = "Actualização da Aplicação"

    Dim connTimeout As Integer = 8000

    Dim MyWebClient As New WebClient()

    Public ChildDocumentos As New Documentos
    Public Sub New()
        InitializeComponent()
        'aplicar estilo guardado
        Try
            ' The saved setting is converted to an integer eStyle value, and any conversion
            ' failure falls back to style 7.
            StyleManager1.ManagerStyle = CType(CInt(My.Settings.Estilo), eStyle)
        Catch
            StyleManager1.ManagerStyle = CType(7, eStyle)
        End Try


    End Sub

    Private Sub Principal_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Exiting here also closes any other open forms.
            Application.Exit()
        Catch

        End Try
    End Sub
End Class
