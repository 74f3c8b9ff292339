Imports System.Data.SqlClient

' The price tables form's last handlers: the base glass of double and triple glass, and the
' transformations' type, code and thickness ranges.
Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Vidro base"

    ''' <summary>Description of a product code; empty when there is no such product.</summary>
    Private Function Descricao_Produto(ByVal codigo As String) As String
        If codigo.Trim.Length = 0 Then Return String.Empty
        Try
            Using connectionObj As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlCommand("SELECT TOP 1 Descricao FROM PRODUTOS WHERE Codigo = @Codigo", connectionObj)
                    cmd.Parameters.AddWithValue("@Codigo", codigo.Trim)
                    connectionObj.Open()
                    Return Convert.ToString(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>The base glass of double glass is shown with its description.</summary>
    Private Sub Vd_Duplo_BaseComboBox_TextChanged(sender As Object, e As System.EventArgs) Handles Vd_Duplo_BaseComboBox.TextChanged
        TextBox3.Text = Descricao_Produto(Vd_Duplo_BaseComboBox.Text)
    End Sub

    ''' <summary>The base glass of triple glass is shown with its description.</summary>
    Private Sub Vd_Triplo_BaseComboBox_TextChanged(sender As Object, e As System.EventArgs) Handles Vd_Triplo_BaseComboBox.TextChanged
        TextBox7.Text = Descricao_Produto(Vd_Triplo_BaseComboBox.Text)
    End Sub

    ''' <summary>A double click on the triple glass's base glass picks it among the products (PickProduto).</summary>
    Private Sub Vd_Triplo_BaseComboBox_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Vd_Triplo_BaseComboBox.MouseDoubleClick
        Dim tabela As DataRowView = TryCast(Me.TBPRECOS_CBBindingSource.Current, DataRowView)
        If tabela Is Nothing Then Exit Sub
        Using frm As New PickProduto
            If frm.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK OrElse frm.PRODUTOSDataGridView.CurrentRow Is Nothing Then Exit Sub
            tabela("Vd_Triplo_Base") = frm.PRODUTOSDataGridView.CurrentRow.Cells(0).Value.ToString
        End Using
    End Sub

#End Region

#Region "Transformações"

    ''' <summary>
    ''' Cut, bend and assembly works are priced without a calculation mode (Documentos reads the
    ''' mode only for the other types), so the mode is chosen only for the other types.
    ''' </summary>
    Private Sub ComboBox2_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBox2.SelectedValueChanged
        Select Case Convert.ToString(ComboBox2.SelectedValue).ToUpper
            Case "CORTE", "DOBRAGEM", "MONTAGEM"
                cboModoCalculo_TR.Enabled = False
            Case Else
                cboModoCalculo_TR.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Typing a transformation's code or one of its thickness ranges stamps the transformation as
    ''' modified (user : d/m/yyyy - hh:mm, as the table's save stamps the table), and a range gets the
    ''' price table it belongs to (ID_TB_Precos, by which deleting and duplicating a table find it).
    ''' As the table's save does, the bound boxes are written and their bindings carry them at the save.
    ''' </summary>
    Private Sub Transformacao_TextChanged(sender As Object, e As System.EventArgs) Handles _
        CodigoTextBox.TextChanged, Espessura_MinTextBox.TextChanged, Espessura_MaxTextBox.TextChanged, ValorTextBox.TextChanged
        If Not CType(sender, TextBox).Modified OrElse Me.NEW_TRANSFORM_CBBindingSource.Current Is Nothing Then Exit Sub
        ModificadoTextBox2.Text = Principal.lblUser.Text & " : " & Date.Now.Day.ToString & "/" & Date.Now.Month.ToString & "/" & Date.Now.Year.ToString & " - " & Date.Now.ToString("HH:mm")
        If sender Is CodigoTextBox Then Exit Sub
        Dim linha As DataRowView = TryCast(Me.NEW_TRANSFORM_LNBindingSource.Current, DataRowView)
        Dim escalao As Global.Brirobex.BrirobexDataset.NEW_TRANSFORM_LNRow = If(linha Is Nothing, Nothing, TryCast(linha.Row, Global.Brirobex.BrirobexDataset.NEW_TRANSFORM_LNRow))
        If escalao IsNot Nothing AndAlso escalao.IsID_TB_PrecosNull Then ID_TB_PrecosTextBox1.Text = IDTextBox.Text
    End Sub

#End Region

End Class
