Imports System.Data.SqlClient

''' <summary>
''' Export of the sales and purchase documents of a date range still not sent to the accounting
''' (ExportCont = 0): Exportar writes the listed documents to a text file (";" separated, one per
''' line) for the accounting program to import, and marks them exported.
''' </summary>
Public Class Exporta_InfologiaNew
    Inherits ReportFilterForm

    ''' <summary>
    ''' Covers both the sales and the purchase types in the range. It leaves out documents with
    ''' InvoiceStatus 'A' and those already exported, and a NULL ExportCont counts as not exported.
    ''' The ORDER BY is also the line order of the file.
    ''' </summary>
    Private Const Sql As String =
        "SELECT cb.Codigo_Auto, cb.Tipo_Doc, cb.Codigo, cb.DataEmissao, cb.Cod_Cliente, cb.Nome_Cliente, cb.NIF, " &
        "cb.ValorTotal, cb.ValorIva, cb.GrandTotal FROM DOCUMENTO_CB cb " &
        "WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND cb.Tipo_Doc IN (1, 10, 11, 13, 45, 14, 16, 18, 22, 24) " &
        "AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND ISNULL(cb.ExportCont, 0) = 0 ORDER BY cb.Tipo_Doc, cb.DataEmissao, cb.Codigo"

    Private WithEvents BtnExportar As New Button With {.Text = "Exportar", .AutoSize = True}

    Public Sub New()
        MyBase.New("Exportar para Contabilidade", Sql, "Exporta_InfologiaNew")
        ' Painel is the base form's panel, so the button sits beside its own controls.
        Painel.Controls.Add(BtnExportar)
    End Sub

    Private Sub BtnExportar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExportar.Click
        ' Exports the rows the grid holds now. If the grid is unloaded or was cleared by an
        ' earlier export, a message is shown and nothing is written.
        Dim dados As DataTable = TryCast(DataGridView1.DataSource, DataTable)
        If dados Is Nothing OrElse dados.Rows.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Não existem documentos para exportar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim ficheiro As String
        ' The suggested name carries the current time to the minute, as yyyyMMddHHmm.
        Using dlg As New SaveFileDialog With {.Filter = "Ficheiros de texto (*.txt)|*.txt", .FileName = "Exportacao_" & Now.ToString("yyyyMMddHHmm") & ".txt"}
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            ficheiro = dlg.FileName
        End Using
        Try
            Dim linhas As New List(Of String)
            For Each linha As DataRow In dados.Rows
                ' Skip(1) drops Codigo_Auto, so each line has the other nine SELECT columns in
                ' order. Dates are written as yyyy-MM-dd, and numbers use the invariant culture,
                ' so 12.5 is written with a dot. DBNull becomes an empty field.
                linhas.Add(String.Join(";", linha.ItemArray.Skip(1).Select(Function(v) If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd"), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))))
            Next
            ' The file is written before any row is marked. Encoding.UTF8 starts it with a
            ' byte-order mark.
            IO.File.WriteAllLines(ficheiro, linhas, System.Text.Encoding.UTF8)
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                cn.Open()
                ' Each document is marked by its own UPDATE, with no transaction. An error partway
                ' leaves only the rows before it marked, while the file already holds them all.
                For Each linha As DataRow In dados.Rows
                    Dim cmd As New SqlCommand("UPDATE DOCUMENTO_CB SET ExportCont = 1 WHERE Codigo_Auto = @Codigo", cn)
                    cmd.Parameters.AddWithValue("@Codigo", linha("Codigo_Auto"))
                    cmd.ExecuteNonQuery()
                Next
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao exportar documentos!" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' The grid is cleared, so the same rows cannot be exported again from this screen. The
        ' count still comes from dados.
        DataGridView1.DataSource = Nothing
        BrirobexComponents.MessageBox.Show(dados.Rows.Count & " documentos exportados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
