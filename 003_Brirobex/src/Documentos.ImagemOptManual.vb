' Stores an image as a byte array against a document line, and handles the cancel button for line
' editing. Cancelling discards the pending edit, resets the editing flags and controls, closes any
' open DXF window, and then reruns the tree's click handler.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports BrirobexInternetServices.Main_Class
Imports Brirobex.Funcoes_Partilhadas
Imports BrirobexComponents.MessageBox
Imports DevComponents.DotNetBar
Imports BrirobexDXF
Imports BrirobexDXFLib
Imports FensaRia
Imports Brirobex.TabelaExpandida
Imports System.Dynamic

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub Inserir_Imagem_Opt_Manual(ByVal ImagemOpt_Manual() As Byte, ByVal Linha_Doc As String)
        Dim ConnString As String
        ConnString = My.Settings.BrirobexConnectionString
        Dim conn As New SqlConnection(ConnString)

        Dim insertcmd As String
        insertcmd = "INSERT INTO IMAGENS_LINHA (Id_Linha,Imagem) VALUES (@Id_Linha,@Imagem)"

        Dim cmd As New SqlCommand(insertcmd, conn)

        Try
            cmd.Parameters.AddWithValue("@Id_Linha", Linha_Doc)
            ' The parameter is typed explicitly as Image, so the bytes go in with that SQL type
            ' rather than one inferred from the value.
            cmd.Parameters.Add(New SqlParameter("@Imagem", SqlDbType.Image)).Value = ImagemOpt_Manual
            conn.Open()
            cmd.ExecuteNonQuery()
        Catch
            BrirobexComponents.MessageBox.Show("Erro ao gravar a imagem da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            conn.Close()
        End Try
    End Sub


    ' botão de cancelar!

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Cancelar edição de linha - Documento " & CodigoTextBox2.Text)
        ' Discards the uncommitted changes to the current line before its fields are disabled.
        Me.DOCUMENTO_LNBindingSource.CancelEdit()
        DisableTXTs()
        EditReg = False
        TProd = "NUL"
        Me.AdvTree1.Enabled = True
        NovoPedido = False
        DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = True
        ToolStripButton3.Enabled = True

        If _configuracoesHasDxf Then
            If Not _formDxf Is Nothing Then
                _formDxf.Close()
                _formDxf.Dispose()
                ' Clearing the reference lets a later open create a new DXF window.
                _formDxf = Nothing
                BtnDxf.BackColor = Control.DefaultBackColor
            End If
        End If
        ' Both arguments are Nothing, so the handler must not depend on sender or e.
        AdvTree1_Click(Nothing, Nothing)

    End Sub
End Class
