' Part of the settings form: it shows the company logo, opens the serials and app-access security
' child forms, keeps a quantity field numeric, and resets document counters. The logo is read as
' bytes from ImagemEmpresa for the current company and turned into a bitmap, and any failure on
' that path leaves the picture box empty. Resetting counters needs a stored security option or a
' correct code in a dialog, then a Yes confirmation. After that, two UPDATE statements run and the
' TIPOS_DOCUMENTOS table in the dataset is reloaded.
Imports System.IO
Imports System.Drawing
Imports System.Data.SqlClient


Partial Public Class Configuracoes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Any exception, such as no matching row, a DBNull value, bytes that are not an image or a
    ''' connection error, goes to the Catch block, which clears the picture box instead of showing
    ''' an error.
    ''' </summary>
    Private Sub MostraImagemLogotipo()
        Try

            Dim myconnstring As String = My.Settings.BrirobexConnectionString
            Dim Ligacao As New SqlConnection(myconnstring)


            Dim SelectCommandText As String
            SelectCommandText = "select Logotipo from ImagemEmpresa where empresa = @empresa"


            Dim Comando = New SqlCommand(SelectCommandText, Ligacao)
            ' The SqlDataAdapter opens and closes the connection itself during Fill, so the
            ' connection is never opened explicitly here.
            Comando.Parameters.AddWithValue("@empresa", Verifica_Empresa())
            Dim SDA = New SqlDataAdapter(Comando)
            Dim Dt = New DataSet
            SDA.Fill(Dt)

            ' Only the first column of the first row is used, and an empty result makes Rows(0)
            ' throw, which leads into the Catch block.
            Dim binaryData() As Byte = _
            CType(Dt.Tables(0).Rows(0).Item(0), Byte())

            Dim Imagem_DB As Byte() = binaryData

            'Fazer o Stream da Imagem para 
            Dim ImageStream As New MemoryStream(Imagem_DB)
            ' A Bitmap built from a stream needs that stream to stay open for as long as the image
            ' is used, so the MemoryStream is not closed here.
            Dim ImagemBmp As New Bitmap(ImageStream)

            PictureBox2.Image = ImagemBmp
            Comando.Dispose()
            SDA.Dispose()
            Dt.Dispose()
            Comando.Dispose()
        Catch
            PictureBox2.Image = Nothing
            PictureBox2.Refresh()
        End Try


    End Sub

    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Click

    End Sub


    Private Sub BtnSerials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSerials.Click

        Principal.AddChildForm(Of FrmSerials)(sender, True, Nothing)

    End Sub

    Private Sub BtnSecurityAppAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSecurityAppAccess.Click

        ' Writes a log line such as "user : date - time @ form title - Click: button text" before
        ' the child form opens.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnSecurityAppAccess.Text)

        Principal.AddChildForm(Of FrmSecurityAppAccess)(sender, True, Nothing)
    End Sub

    Private Sub ChapaStockOrcamentosTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ChapaStockOrcamentosTextBox.KeyPress
        ' Only digits and control keys such as Backspace get through, and any other typed
        ' character is swallowed by setting Handled.
        If "0123456789".IndexOf(e.KeyChar) = -1 And _
           Not Char.IsControl(e.KeyChar) Then
            'Caracter Errado... Devolve Null
            e.Handled = True

        Else
            'Carcater Certo... Deixa-o entrar.
        End If

    End Sub

    Private Sub ChapaStockOrcamentosTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChapaStockOrcamentosTextBox.TextChanged
        ' If the box is emptied it is refilled with 100 and selected, so it is never blank and the
        ' next typed digit replaces the default.
        If ChapaStockOrcamentosTextBox.Text.Length = 0 Then
            ChapaStockOrcamentosTextBox.Text = "100"
            ChapaStockOrcamentosTextBox.SelectAll()
        End If


    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' When the stored option matches SimpleCrypt("NADA"), no security code is asked for, and
        ' otherwise the OptionPWD dialog must return OK.
        If GetOptionPWD("InicializaContadores") = SimpleCrypt("NADA") Then

            If BrirobexComponents.MessageBox.Show("Atenção, vai iniciar um novo período de facturação inicializando todos os contadores dos documentos com o valor 1!" & vbNewLine & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Series counters go to 0 and document type counters go to 1, and this first
                ' statement reports only failures while the second shows a success message.
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE SERIES_DOC SET CONTADOR = 0", "", "Erro ao inicializar contadores de documentos de 2ª série!")

                Executa_Query_Sem_Retorno_Com_OK("UPDATE TIPOS_DOCUMENTOS SET CONTADOR = 1", "Contadores de documentos inicializados com sucesso!", "Erro ao inicializar contadores de documentos!")

                ' Reloading the table lets the bound controls show the reset counters.
                TIPOS_DOCUMENTOSTableAdapter.Fill(BrirobexDataSet.TIPOS_DOCUMENTOS)

            End If

        Else

            ' The option key passed here is the same one GetOptionPWD reads above.
            Dim Frm As New OptionPWD("InicializaContadores", "Digite o código de segurança :")

            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If BrirobexComponents.MessageBox.Show("Atenção, vai iniciar um novo período de facturação inicializando todos os contadores dos documentos com o valor 1!" & vbNewLine & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE SERIES_DOC SET CONTADOR = 0", "", "Erro ao inicializar contadores de documentos de 2ª série!")

                    Executa_Query_Sem_Retorno_Com_OK("UPDATE TIPOS_DOCUMENTOS SET CONTADOR = 1", "Contadores de documentos inicializados com sucesso!", "Erro ao inicializar contadores de documentos!")


                    TIPOS_DOCUMENTOSTableAdapter.Fill(BrirobexDataSet.TIPOS_DOCUMENTOS)

                End If
            Else
                ' Cancelling the dialog leaves every counter unchanged.
                Exit Sub

            End If

        End If

    End Sub

End Class
