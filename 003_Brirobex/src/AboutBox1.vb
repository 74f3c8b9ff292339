' Fills an About dialog. On load it sets the assembly information labels, appends each line of
' every .lic file in the startup folder to the description box, and adds a localized license
' validity line read from the CONFIGURACOES table. It then shows the local, database-server and
' internet clock times side by side. Ler_Licenca runs before the validity line is added, so the
' license text comes first in the description. Database work uses
' My.Settings.BrirobexConnectionString, and closing the form writes a log line and refreshes
' Principal.
Imports System.IO
Imports System.Data.SqlClient
Imports BrirobexComponents

Public NotInheritable Class AboutBox1

#Region "Form Methods"

    ''' <summary>
    ''' The log entry joins the user label on Principal, the current date and time, the form caption
    ''' and the action FECHAR, and is written through Funcoes_Partilhadas.Escreve_Log.
    ''' </summary>
    Private Sub AboutBox1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - " + "FECHAR")
        Principal.Refresh()
    End Sub
    Private Sub AboutBox1_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()

        Dim ApplicationTitle As String
        ' When the Title attribute is empty, the assembly name without its extension is used
        ' instead.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' Initialize all of the text displayed on the About Box. 
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = System.String.Format(LabelVersion.Text & " " & My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName

        ' This runs before the validity line below, so the license file text sits above it in
        ' TextBoxDescription.
        Ler_Licenca()

        ' Load context.
        Using context = New Brirobex.Model.ModelContext(My.Settings.BrirobexConnectionString)

            ' Open Context
            If context.Open() Then
                ' Each language setting selects the caption for the validity line, and any unknown
                ' value falls back to the Portuguese caption used for pt-PT. The value from the
                ' database passes through SimpleCrypt before it is displayed.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        Me.TextBoxDescription.Text = Me.TextBoxDescription.Text & vbNewLine & "Licenza Validità : " & Funcoes_Partilhadas.SimpleCrypt(Get_Validade_Licenca)
                    Case "fr-FR"
                        Me.TextBoxDescription.Text = Me.TextBoxDescription.Text & vbNewLine & "Licence Validité : " & Funcoes_Partilhadas.SimpleCrypt(Get_Validade_Licenca)
                    Case "en-EN"
                        Me.TextBoxDescription.Text = Me.TextBoxDescription.Text & vbNewLine & "License Validity : " & Funcoes_Partilhadas.SimpleCrypt(Get_Validade_Licenca)
                    Case "pt-PT"
                        Me.TextBoxDescription.Text = Me.TextBoxDescription.Text & vbNewLine & "Validade da Licença : " & Funcoes_Partilhadas.SimpleCrypt(Get_Validade_Licenca)
                    Case "es-ES"
                        Me.TextBoxDescription.Text = Me.TextBoxDescription.Text & vbNewLine & "Validez de la licencia : " & Funcoes_Partilhadas.SimpleCrypt(Get_Validade_Licenca)
                    Case Else
                        Me.TextBoxDescription.Text = Me.TextBoxDescription.Text & vbNewLine & "Validade da Licença : " & Funcoes_Partilhadas.SimpleCrypt(Get_Validade_Licenca)
                End Select

            End If
            ' The local time is set whether or not the context opened, so it appears even when the
            ' server and internet boxes stay unchanged.
            TxtLoginClockLocal.Text = DateTime.Now.ToString("HH:mm:ss")
            ' Open Context
            If context.Open() Then
                Dim serverdate As Nullable(Of DateTime)
                ' Get date from Server
                serverdate = context.GetDate()
                'Get date from Internet
                If Not IsNothing(serverdate) Then
                    TxtLoginClockServer.Text = serverdate.Value.ToString("HH:mm:ss")                                    ' Server Date
                    Dim NtpServer As New BrirobexInternetServices.BrirobexInternetTime
                    NtpServer.FilterServers()
                    Dim internetcurrentDateTime As DateTime = NtpServer.GetUTC.ToLocalTime()
                    ' DateTime.MinValue serves as the no-answer marker, and in that case the
                    ' internet box keeps its previous text.
                    If Not internetcurrentDateTime.Equals(DateTime.MinValue) Then
                        TxtLoginClockInternet.Text = internetcurrentDateTime.ToString("HH:mm:ss")
                    End If
                End If
            End If
        End Using
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads every *.lic file in the startup folder line by line and appends each line, after
    ''' SimpleCrypt, followed by a newline. Any error during reading is swallowed. The warning
    ''' appears only if the description is still empty afterwards.
    ''' </summary>
    Private Sub Ler_Licenca()
        Dim Ficheiro As String

        Try
            Dim TextLine As String = ""
            Dim lineCount As Long = 1
            Dim files As String() = Directory.GetFiles(Application.StartupPath, "*.lic")

            For Each Ficheiro In files
                Dim objReader As New StreamReader(Ficheiro)
                Do While objReader.EndOfStream = False
                    TextLine = objReader.ReadLine()
                    Me.TextBoxDescription.Text = Me.TextBoxDescription.Text & Funcoes_Partilhadas.SimpleCrypt(TextLine) & vbNewLine
                    lineCount += 1
                Loop
            Next Ficheiro

        Catch
        End Try

        If Me.TextBoxDescription.Text.Length = 0 Then
            MessageBox.Show("Ficheiro de licença inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Returns dtv from CONFIGURACOES as a string. On failure it shows an error message and returns
    ''' whatever datavalidade holds at that point, which starts out empty.
    ''' </summary>
    Private Function Get_Validade_Licenca()
        Dim sqlconnection As SqlConnection = Nothing
        Dim datavalidade As String = String.Empty
        Dim connstring As String = My.Settings.BrirobexConnectionString

        Try
            sqlconnection = New SqlConnection(connstring)
            Dim sqlcommand As New SqlCommand()
            sqlcommand.CommandType = CommandType.Text

            sqlcommand.CommandText = "SELECT dtv FROM CONFIGURACOES"
            sqlcommand.Connection = sqlconnection

            sqlconnection.Open()

            ' ExecuteScalar yields the first column of the first row, so with several rows only
            ' the first one counts.
            datavalidade = sqlcommand.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar validade da licença!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sqlconnection.Close()
        End Try
        Return datavalidade

    End Function

    ''' <summary>
    ''' A double-click on the internet clock builds a fresh time client, runs FilterServers and
    ''' shows its NtpServersDebug lines joined by newlines, without calling GetUTC.
    ''' </summary>
    Private Sub TxtLoginClockInternet_DoubleClick(sender As Object, e As EventArgs) Handles TxtLoginClockInternet.DoubleClick
        Dim NtpServer As New BrirobexInternetServices.BrirobexInternetTime
        NtpServer.FilterServers()

        MessageBox.Show(String.Join(Environment.NewLine, NtpServer.NtpServersDebug))
    End Sub
#End Region



End Class
