Imports System.Data.SqlClient

''' <summary>
''' Shows the list of changes of the program's versions: the changes file named in CONFIGURACOES
''' (BD_changesFileName), read from the update server with its user and password, as the updater
''' reads it.
''' </summary>
Public Class VerChanges
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Stays empty until the Shown handler fills it with the downloaded text or a message.
    ''' </summary>
    Private ReadOnly RtfChanges As New RichTextBox With {.Dock = DockStyle.Fill, .ReadOnly = True}

    Public Sub New()
        Text = "Alterações das Versões"
        Size = New Size(700, 500)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(RtfChanges)
    End Sub

    ''' <summary>
    ''' Runs once the window is visible, so the form appears before the database query and the
    ''' download, which both run on the UI thread.
    ''' </summary>
    Private Sub VerChanges_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Start empty so that, when CONFIGURACOES has no row, the blank file name leads to the "no
        ' server" message.
        Dim ficheiro As String = String.Empty, utilizador As String = String.Empty, password As String = String.Empty
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim cmd As New SqlCommand("SELECT TOP 1 BD_changesFileName, BD_updateUserName, BD_updatePassword FROM CONFIGURACOES", cn)
                cn.Open()
                Using dr As SqlDataReader = cmd.ExecuteReader()
                    If dr.Read() Then
                        ficheiro = Convert.ToString(dr(0))
                        utilizador = Convert.ToString(dr(1))
                        ' The stored password goes through SimpleCrypt before it is used as the
                        ' web credential.
                        password = SimpleCrypt(Convert.ToString(dr(2)))
                    End If
                End Using
            End Using
            ' A NULL or blank file name becomes empty through Convert.ToString and Trim, so no
            ' request is made.
            If ficheiro.Trim = String.Empty Then
                RtfChanges.Text = "Não existe servidor de actualizações configurado."
                Exit Sub
            End If
            ' The file name is used as the address. The text is decoded as UTF-8 and shown as
            ' plain text, not as RTF.
            Using wc As New Net.WebClient
                wc.Credentials = New Net.NetworkCredential(utilizador, password)
                wc.Encoding = System.Text.Encoding.UTF8
                RtfChanges.Text = wc.DownloadString(ficheiro)
            End Using
        Catch ex As Exception
            ' Any failure, in the query or in the download, replaces the box's text with this
            ' message and the exception's text.
            RtfChanges.Text = "Não é possível obter a lista de alterações!" & vbCrLf & ex.Message
        End Try
    End Sub

End Class
