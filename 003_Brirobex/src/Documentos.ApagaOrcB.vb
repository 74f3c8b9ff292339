' Part of the Documentos form that handles pro-forma printing, deleting a DOCUMENTO_B row, and one
' checkbox-to-combo toggle. Each print menu item first writes a log line with the user, date,
' time, form caption and the code in CodigoTextBox2. It then prints either through Print_ProForma
' or through Print_Documento with "12B_Proforma", passing "CL" for with-logo or "SL" for
' without-logo. The delete button checks the licence, asks for confirmation, deletes by
' CODIGO_AUTO, then refills the bound DOCUMENTO_B table.
Imports System.Data.SqlClient

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub ComLogotipoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComLogotipoToolStripMenuItem3.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Imprimir Pro-Forma Com Logotipo " & CodigoTextBox2.Text)

        Print_ProForma("CL")

    End Sub

    Private Sub SemLogotipoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SemLogotipoToolStripMenuItem3.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Imprimir Pro-Forma Sem Logotipo " & CodigoTextBox2.Text)

        Print_ProForma("SL")

    End Sub

    Private Sub ComLogotipoToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComLogotipoToolStripMenuItem4.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Imprimir Pro-Forma B Com Logotipo " & CodigoTextBox2.Text)

        Print_Documento("12B_Proforma", "CL", Nothing, False)

    End Sub

    Private Sub SemLogotipoToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SemLogotipoToolStripMenuItem4.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Imprimir Pro-Forma B Sem Logotipo " & CodigoTextBox2.Text)

        Print_Documento("12B_Proforma", "SL", Nothing, False)

    End Sub

    Private Sub btnApagaOrc_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApagaOrc_B.Click

        ' Any licence result that converts to a number of 0 or more blocks the delete before the
        ' confirmation dialog appears.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If BrirobexComponents.MessageBox.Show("Deseja apagar a linha seleccionada?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim con As SqlConnection = Nothing
            Dim strConexao As String = My.Settings.BrirobexConnectionString
            Try
                con = New SqlConnection(strConexao)
                Dim cmd As New SqlCommand
                With cmd
                    .CommandType = CommandType.Text
                    .CommandText = "DELETE FROM DOCUMENTO_B" & " WHERE CODIGO_AUTO = @CODIGO_AUTO"
                    ' The key from Codigo_AutoTextBox4 is sent as a parameter rather than joined
                    ' into the SQL text, so its contents cannot change the statement.
                    .Parameters.AddWithValue("@CODIGO_AUTO", Codigo_AutoTextBox4.Text)
                    .Connection = con
                End With

                con.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                BrirobexComponents.MessageBox.Show("Erro ao apagar linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                ' The connection is closed whether the delete succeeded or raised an error.
                con.Close()
            End Try
            ' The refill runs after both success and failure, so the grid shows the table's
            ' current rows either way.
            DOCUMENTO_BTableAdapter.Fill(BrirobexDataSet.DOCUMENTO_B)
        End If


    End Sub

    Private Sub ChMdCalcCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChMdCalcCheckBox.Click
        ' The combo is enabled only while the checkbox is unchecked; checking the box disables it.
        If ChMdCalcCheckBox.Checked = True Then
            MdCalcComboBox.Enabled = False
        Else
            MdCalcComboBox.Enabled = True
        End If
    End Sub

End Class
