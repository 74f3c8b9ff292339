Imports System.Data.SqlClient

''' <summary>
''' Chooses the production order lines still not optimised (document types 3 to 6) of one glass
''' over a date range, and makes a cutting batch of them (LOTES_CB with one LOTES_LN per line, Cod_OP
''' the order code and Cod_Linha its line, as Lotes_Ops and the optimisation read them); the lines
''' are then marked optimised.
''' </summary>
Public Class Filtra_Optimizacao
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT ln.Codigo_Auto, cb.Codigo, ln.Linha, ln.Cod_Prod, ln.Largura, ln.Altura, ln.Quantidade, ln.Forma " &
        "FROM DOCUMENTO_LN ln INNER JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = ln.Codigo " &
        "WHERE cb.Tipo_Doc IN (3, 4, 5, 6) AND ISNULL(ln.Optimizado, 0) = 0 AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' " &
        "AND cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND ln.Cod_Prod = @Filtro ORDER BY cb.Codigo, ln.Linha"

    Private WithEvents BtnCriarLote As New Button With {.Text = "Criar Lote", .AutoSize = True}

    Public Sub New()
        MyBase.New("Filtrar para Optimização", Sql, "Filtra_Optimizacao", "Vidro")
        Painel.Controls.Add(BtnCriarLote)
    End Sub

    Private Sub BtnCriarLote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCriarLote.Click
        Dim linhas As DataTable = TryCast(DataGridView1.DataSource, DataTable)
        If linhas Is Nothing OrElse linhas.Rows.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Não existem linhas para optimizar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim codLote As Integer
        Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
            cn.Open()
            Dim tr As SqlTransaction = cn.BeginTransaction()
            Try
                Dim cmd As New SqlCommand("INSERT INTO LOTES_CB (Data, Optz, Cod_Produto, Cortado, Stock) VALUES (@Data, 0, @Produto, 0, 0); SELECT CAST(SCOPE_IDENTITY() AS int)", cn, tr)
                cmd.Parameters.AddWithValue("@Data", Now)
                cmd.Parameters.AddWithValue("@Produto", linhas.Rows(0)("Cod_Prod"))
                codLote = CInt(cmd.ExecuteScalar())
                For Each linha As DataRow In linhas.Rows
                    Dim ln As New SqlCommand("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, CodForma, Quant_Seguranca) " &
                                             "VALUES (@Lote, @OP, @Linha, @X, @Y, @Quantidade, @Forma, 0); " &
                                             "UPDATE DOCUMENTO_LN SET Optimizado = 1 WHERE Codigo_Auto = @CodAuto", cn, tr)
                    ln.Parameters.AddWithValue("@Lote", codLote)
                    ln.Parameters.AddWithValue("@OP", linha("Codigo"))
                    ln.Parameters.AddWithValue("@Linha", Convert.ToString(linha("Linha")))
                    ln.Parameters.AddWithValue("@X", linha("Largura"))
                    ln.Parameters.AddWithValue("@Y", linha("Altura"))
                    ln.Parameters.AddWithValue("@Quantidade", linha("Quantidade"))
                    ln.Parameters.AddWithValue("@Forma", If(IsDBNull(linha("Forma")), "0", linha("Forma")))
                    ln.Parameters.AddWithValue("@CodAuto", linha("Codigo_Auto"))
                    ln.ExecuteNonQuery()
                Next
                tr.Commit()
            Catch ex As Exception
                tr.Rollback()
                BrirobexComponents.MessageBox.Show("Erro ao criar lote!" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        End Using
        DataGridView1.DataSource = Nothing
        BrirobexComponents.MessageBox.Show("Lote " & codLote & " criado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
