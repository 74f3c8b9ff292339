Imports System.Data.SqlClient

''' <summary>
''' Chooses the panes still not optimised of the production order lines (document types 3 to 6)
''' over a date range whose first, second or third glass (Cod_Prod, Cod_Prod_Dp, Cod_Prod_Trp) is the
''' chosen one, and makes a cutting batch of them (LOTES_CB with one LOTES_LN per pane, Cod_OP the
''' order code and Cod_Linha its line, as Lotes_Ops and the optimisation read them; the pane's cut
''' size LargOpti_n/AltOpti_n plus its edges and its quantity still to produce, as Optimiza_ORC takes
''' them for a quote). Each pane is then marked optimised and its quantity moved from to-produce to
''' produced, the reverse of Lotes_Ops' delete.
''' </summary>
Public Class Filtra_Optimizacao
    Inherits ReportFilterForm

    Private Const Origem As String =
        " FROM DOCUMENTO_LN ln INNER JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = ln.Codigo " &
        "WHERE cb.Tipo_Doc IN (3, 4, 5, 6) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND cb.DataEmissao BETWEEN @DataInicial AND @DataFinal "

    Private Const Sql As String =
        "SELECT ln.Codigo_Auto, cb.Codigo AS Codigo, ln.Linha AS Linha, 1 AS Vidro, ln.Cod_Prod, " &
        "ISNULL(ln.LargOpti_1, 0) + ISNULL(ln.ArestaMM, 0) * ISNULL(ln.NArestasLarg, 0) AS Med_X, " &
        "ISNULL(ln.AltOpti_1, 0) + ISNULL(ln.ArestaMM, 0) * ISNULL(ln.NArestasAlt, 0) AS Med_Y, ISNULL(ln.QuantProduzir, 0) AS Quantidade, ln.Forma" &
        Origem & "AND ISNULL(ln.Optimizado, 0) = 0 AND ln.Cod_Prod = @Filtro UNION ALL " &
        "SELECT ln.Codigo_Auto, cb.Codigo, ln.Linha, 2 AS Vidro, ln.Cod_Prod_Dp, " &
        "ISNULL(ln.LargOpti_2, 0) + ISNULL(ln.ArestaMM_2, 0) * ISNULL(ln.NArestasLarg, 0), " &
        "ISNULL(ln.AltOpti_2, 0) + ISNULL(ln.ArestaMM_2, 0) * ISNULL(ln.NArestasAlt, 0), ISNULL(ln.QuantProduzir_2, 0), ln.Forma" &
        Origem & "AND ISNULL(ln.Optimizado2, 0) = 0 AND ln.Cod_Prod_Dp = @Filtro UNION ALL " &
        "SELECT ln.Codigo_Auto, cb.Codigo, ln.Linha, 3 AS Vidro, ln.Cod_Prod_Trp, " &
        "ISNULL(ln.LargOpti_3, 0) + ISNULL(ln.ArestaMM_3, 0) * ISNULL(ln.NArestasLarg, 0), " &
        "ISNULL(ln.AltOpti_3, 0) + ISNULL(ln.ArestaMM_3, 0) * ISNULL(ln.NArestasAlt, 0), ISNULL(ln.QuantProduzir_3, 0), ln.Forma" &
        Origem & "AND ISNULL(ln.Optimizado3, 0) = 0 AND ln.Cod_Prod_Trp = @Filtro ORDER BY Codigo, Linha, Vidro"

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
                    ' The pane's columns: Optimizado, QuantProduzir and QuantProduzido for the first,
                    ' Optimizado2 and the _2 counts for the second, Optimizado3 and _3 for the third.
                    Dim vidro As String = If(CInt(linha("Vidro")) = 1, "", Convert.ToString(linha("Vidro")))
                    Dim quant As String = If(vidro = "", "", "_" & vidro)
                    Dim ln As New SqlCommand("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, CodForma, Quant_Seguranca) " &
                                             "VALUES (@Lote, @OP, @Linha, @X, @Y, @Quantidade, @Forma, 0); " &
                                             "UPDATE DOCUMENTO_LN SET Optimizado" & vidro & " = 1, QuantProduzir" & quant & " = ISNULL(QuantProduzir" & quant & ", 0) - @Quantidade, " &
                                             "QuantProduzido" & quant & " = ISNULL(QuantProduzido" & quant & ", 0) + @Quantidade WHERE Codigo_Auto = @CodAuto", cn, tr)
                    ln.Parameters.AddWithValue("@Lote", codLote)
                    ln.Parameters.AddWithValue("@OP", linha("Codigo"))
                    ln.Parameters.AddWithValue("@Linha", Convert.ToString(linha("Linha")))
                    ln.Parameters.AddWithValue("@X", linha("Med_X"))
                    ln.Parameters.AddWithValue("@Y", linha("Med_Y"))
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
