' Sets up and tears down the documents form and works out the next counter number for a document
' series. On load it reads the notification mail settings into form fields. On each activation it
' copies Principal.CodMolde into FormaTextBox. On closing it calls InEditUnlock, writes a log line
' and shuts any open DXF window; once closed, it closes the model context.
' Verifica_Ultimo_Contador reads the newest '#'-prefixed code for the shown type and series and
' returns its number plus one.
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Function Verifica_Ultimo_Contador()

        Dim MyConnection As SqlClient.SqlConnection = Nothing
        Dim MyCommand As SqlClient.SqlCommand
        Dim RsExiste As String
        Dim Pos_encontrada As Integer

        RsExiste = String.Empty

        Dim ConStr = My.Settings.BrirobexConnectionString

        Try
            MyConnection = New SqlClient.SqlConnection(ConStr)
            MyCommand = New SqlClient.SqlCommand()

            With MyCommand
                .CommandType = CommandType.Text
                ' The newest row is chosen by Codigo_Auto, so "last" means most recently inserted,
                ' not the highest code.
                .CommandText = "select top(1) Codigo from documento_cb where codigo like '#%' and Tipo_Doc=@TipoDoc and Serie = @Serie order by Codigo_Auto desc"
                .Parameters.AddWithValue("@TipoDoc", lblTipoDoc.Text)
                .Parameters.AddWithValue("@Serie", IncAbrvComboBox.Text)
                .Connection = MyConnection
            End With
            MyConnection.Open()

            ' ExecuteScalar gives Nothing when no row matches, and VB treats Nothing as equal to
            ' vbNullString, so an empty series starts from "0".
            RsExiste = MyCommand.ExecuteScalar

            If RsExiste = vbNullString Then
                RsExiste = "0"
            Else

                ' InStr is 1-based, so used as a 0-based Substring start it lands just past the
                ' hyphen: "#DOC-00042" gives 5, then "00042", then 43. With no hyphen it gives 0
                ' and the first five characters are taken.
                Pos_encontrada = InStr(RsExiste, "-")

                RsExiste = RsExiste.Substring(Pos_encontrada, 5)

            End If
            ' Val reads only leading digits, and the numeric sum is turned back into a string.
            RsExiste = Val(RsExiste) + 1


        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar ultimo contador criado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Any error, including a code too short for the five-character read, shows a warning
            ' and falls back to counter "1".
            RsExiste = "1"
        Finally
            MyConnection.Close()
        End Try


        Return RsExiste

    End Function


    Private Sub Documentos_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated


        ' This runs on every activation, so FormaTextBox is overwritten whenever the form regains
        ' focus.
        If Principal.CodMolde <> "0" Then

            Me.FormaTextBox.Text = Principal.CodMolde

        End If

    End Sub


    Private Sub Documentos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        InEditUnlock()
        Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")

        If _configuracoesHasDxf AndAlso _formDxf IsNot Nothing Then
            _formDxf.Close()
            _formDxf.Dispose()
            _formDxf = Nothing

            ' The button colour is reset here, together with the released DXF form.
            Me.BtnDxf.BackColor = Control.DefaultBackColor
        End If

        TxtContactsCliente.Visible = False
        Principal.Refresh()

    End Sub

    Private Sub Documentos_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        _modelContext.Close()
        _modelContext = Nothing

    End Sub


    ' [ iFunction ]------------------------------------------------------------------
    '
    ' Description : Rounds up to the next value divisible by iRoundTo
    '
    ' Example Call:  lNewNum = RoundUP(20, 6)
    '
    ' Parameters
    '    iNum      : Number to round up
    '    iRoundTo  : Number to round to
    '
    ' Returns     : Rounded up number
    '
    ' ------------------------------------------------------------------------------
    Public Function RoundUP(ByVal iNum As Long, ByVal iRoundTo As Long) As Long

        ' An exact multiple is returned unchanged. Otherwise the remainder gap is added:
        ' RoundUP(20, 6) gives 20 Mod 6 = 2, then 20 + 4 = 24. An iRoundTo of zero throws on Mod.
        If iNum Mod iRoundTo = 0 Then RoundUP = iNum Else RoundUP = iNum + (iRoundTo - (iNum Mod iRoundTo))

    End Function

    Private Sub Documentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The notification mail settings that Envia_Documento_Email uses, read once per form load.
        _emailNotifySmtp = Get_Notify_SMTP()
        _emailNotifyPort = Get_Notify_PORT()
        _emailNotifySsl = Get_Notify_SSL()
        _emailNotifyFrom = Get_Notify_FROMEMAIL()
        _emailNotifyBcc = Get_Notify_BccEMAIL()
        _emailNotifyUsername = Get_Notify_USERNAME()
        _emailNotifyPassword = Get_Notify_USERPASS()
    End Sub

End Class
