' Sales documents: a quote (Orçamento, type 12) converted to an invoice (type 1) through
' Tree_Export_Doc, as Documentos' "Exportar para Factura" opens it.
Public Class DocumentTests

    Public Sub New()
        TestDatabase.Create()
        ' The stock model in use is the second one (stock notes), which the export leaves to the documents' emission.
        TestDatabase.Execute("UPDATE CONFIGURACOES SET StockManagementV2 = 1")
        TestDatabase.Execute("UPDATE TIPOS_DOCUMENTOS SET Contador = 0 WHERE Codigo = 1")
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo) VALUES ('C1', 'Cliente Um', 1, 1)")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock) VALUES ('FL4', 'Float 4mm', 1, 3210, 2250, 10, 0)")
    End Sub

    ' A saved quote of this year with two glass lines: 2 x (1000 x 500) and 1 x (800 x 600) of FL4,
    ' at 20.00/m2 with 23% VAT (line totals 20.00 and 9.60; base 29.60, VAT 6.81, total 36.41).
    Private Shared Sub SavedQuote()
        Dim today = Date.Today.ToString("yyyy-MM-dd")
        TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, BLOQUEIA_EXPORTACOES, InvoiceStatus, N_Linhas, Area_Total, Valor_Base, Descontos, ValorTotal, ValorIva, GrandTotal, Taxa_Iva, Moeda, Cambio) " &
                             "VALUES ('ORC " & Date.Today.Year & "/1', 12, 'C1', 'Cliente Um', '" & today & "', 1, 0, 'N', 2, 1.48, 29.6, 0, 29.6, 6.81, 36.41, '23', 'EUR', 1)")
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) " &
                             "VALUES (1, 1, 'FL4', 'Float 4mm', 'VS', 2, 1000, 500, 0.5, 1, 20, 10, 20, 23, 4.6, 0, 12)")
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) " &
                             "VALUES (1, 2, 'FL4', 'Float 4mm', 'VS', 1, 800, 600, 0.48, 0.48, 20, 9.6, 9.6, 23, 2.21, 0, 12)")
    End Sub

    <Fact>
    Public Sub AQuoteConvertedToAnInvoiceCarriesItsLinesAndTotals()
        ProgramForms.RunSta(
            Sub()
                SavedQuote()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().TpDocOrigem = 12
                ProgramForms.Principal().TpDocDestino = 1

                Dim messages As List(Of String)
                Using form = ProgramForms.Create("Tree_Export_Doc", "EXPORTA", "ORC " & Date.Today.Year & "/1")
                    messages = ProgramForms.Answering({DialogResult.Yes, DialogResult.OK}, Sub() ProgramForms.ExportFirst(form))
                End Using

                Dim invoiceId = TestDatabase.Scalar("SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Tipo_Doc = 1")
                Assert.True(invoiceId IsNot Nothing, String.Join(" | ", messages))
                Assert.Equal(36.41D, Convert.ToDecimal(TestDatabase.Scalar("SELECT GrandTotal FROM DOCUMENTO_CB WHERE Tipo_Doc = 1")))
                Assert.Equal(6.81D, Convert.ToDecimal(TestDatabase.Scalar("SELECT ValorIva FROM DOCUMENTO_CB WHERE Tipo_Doc = 1")))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN WHERE Codigo = " & invoiceId.ToString())))
                Assert.Equal(29.6D, Convert.ToDecimal(TestDatabase.Scalar("SELECT SUM(Preco_Total) FROM DOCUMENTO_LN WHERE Codigo = " & invoiceId.ToString())))
            End Sub)
    End Sub

    ''' <summary>
    ''' The saved quote (SavedQuote), not yet issued, opened in Documentos with its first line picked,
    ''' whose price listed two surcharges; the user clears the first one's amount and removes the
    ''' second: the first cannot be saved again, and that is said.
    ''' </summary>
    <Fact>
    Public Sub ASurchargeThatCannotBeSavedAgainIsReported()
        ProgramForms.RunSta(
            Sub()
                SavedQuote()
                TestDatabase.Execute("UPDATE DOCUMENTO_CB SET Emitir = 0; UPDATE DOCUMENTO_LN SET MdCalc = 3; " &
                                     "INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Peso', 'kg'), ('Unidade', 'un'), ('Área', 'm2')")
                ProgramForms.LoggedIn()
                ProgramForms.Principal().TipoDocumento = "12"
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
                    Ui.Pump()
                    ProgramForms.Invoke(form, "Actualiza_Linhas")
                    Dim lines = ProgramForms.Control(Of DevComponents.AdvTree.AdvTree)(form, "AdvTree1")
                    lines.SelectedNode = lines.Nodes(0)
                    Ui.Pump()
                    ' The two rows as the price calculation lists them.
                    Dim surcharges = ProgramForms.Control(Of DataGridView)(form, "DGridAgravamentos")
                    surcharges.Rows.Add("Área minima", 2.5, "10%")
                    surcharges.Rows.Add("Lado superior", 1, "+$")

                    surcharges.Focus()
                    surcharges.CurrentCell = surcharges.Rows(0).Cells(1)
                    surcharges.CurrentCell.Value = Nothing
                    surcharges.CurrentCell = surcharges.Rows(1).Cells(0)
                    ProgramForms.Invoke(form, "RemoverAgravamentoToolStripMenuItem_Click", Nothing, EventArgs.Empty)

                    Assert.Contains("Erro ao gravar agravamento da linha!", dialogs.Messages)
                End Using
            End Sub)
    End Sub
End Class

' Saving a line of a quote (Documentos) sits behind the licence-validity check, which a test
' database (no licence) never passes; the line's own checks (description, quantity, sizes) come after it.
Public Class DocumentLineTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub SavingAQuoteLineIsRefusedWithoutAValidLicence()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().TipoDocumento = "12"
                Using form = ProgramForms.Create("Documentos")
                    Dim messages = ProgramForms.Answering(DialogResult.OK,
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Click(form, "btnGravaOrc_B")
                        End Sub)

                    Assert.Contains("Validade da licença de utilização expirada.", messages)
                End Using
                Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN")))
            End Sub)
    End Sub

    <Fact>
    Public Sub AHeaderDoubleClickInTheCompositeWorkPickPicksNothing()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO CompositeWorkHeader (Code, Description) VALUES ('CW1', 'Duplo'), ('CW2', 'Triplo')")
                TestDatabase.Execute("INSERT INTO CompositeWorkBody (CompositeWorkHeaderID, CompositeWorkHeaderCode, WorkCode, Quantity) VALUES (1, 'CW1', 'T1', 1), (2, 'CW2', 'T2', 1)")
                Using dialogs As New Dialogs(), form As New Brirobex.FrmCompositeWorkSelection()
                    form.Show()
                    Ui.Pump()
                    ' A header's double-click (row -1), which Mono's grid does not raise itself.
                    Dim headers = ProgramForms.Control(Of DataGridView)(form, "DgvCompositeWorkHeader")
                    ProgramForms.Invoke(form, "DgvCompositeWorkHeader_CellDoubleClick", headers, New DataGridViewCellEventArgs(0, -1))

                    Assert.Equal(DialogResult.None, form.DialogResult)
                    Assert.Equal(2, form.HeaderDataTable.Rows.Count)
                End Using
            End Sub)
    End Sub
End Class
