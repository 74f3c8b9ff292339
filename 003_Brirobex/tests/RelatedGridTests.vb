' Grids over a list bound to a relation of another list, and the shared code-table editor's grid,
' driven as the user drives them: a click on a cell, keys typed into it, the form's buttons.
Public Class RelatedGridTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>Clicks a cell of the grid, types text into it and presses Enter.</summary>
    Private Shared Sub Type(grid As DataGridView, row As Integer, column As String, text As String)
        grid.Focus()
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ProgramForms.Invoke(grid, "ProcessDialogKey", Keys.Enter)
    End Sub

    ''' <summary>
    ''' The line clicked in the batch's glass list is the one removed: the list shows each line's
    ''' Cod_Auto, by which the line is deleted.
    ''' </summary>
    <Fact>
    Public Sub LotesOpsRemovesTheGlassClicked()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-05', 0, 'FL4')")
                TestDatabase.Execute("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '1', 1000, 800, 2, 0, '0')")
                TestDatabase.Execute("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '2', 500, 400, 1, 0, '0')")
                Using dialogs As New Dialogs(replies:={"Yes"}), form = ProgramForms.Create("Lotes_Ops")
                    form.Show()
                    Ui.Pump()
                    Dim lines = ProgramForms.Control(Of DataGridView)(form, "LOTES_LNDataGridView")
                    lines.CurrentCell = lines.Rows(1).Cells("CodLinha")

                    ProgramForms.Click(form, "ToolStripButton4")
                    Ui.Pump()

                    Assert.Equal({"Deseja apagar a linha do lote seleccionada?"}, dialogs.Messages)
                    Assert.Equal("1", TestDatabase.Scalar("SELECT Cod_Linha FROM LOTES_LN"))
                    Assert.Equal(1, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM LOTES_LN")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Two salespeople typed one after the other into the code-table editor are both stored, nothing
    ''' blank with them, and the grid shows every salesperson stored.
    ''' </summary>
    <Fact>
    Public Sub CodeTableStoresTheRowsTypedAndShowsThemAll()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Dim principal = ProgramForms.Principal()
                ProgramForms.Invoke(principal, "ButtonX5_Click", ProgramForms.Control(Of Object)(principal, "ButtonX5"), EventArgs.Empty)
                ' A child of the hidden main window does not load under Mono: it is shown on its own.
                principal.MdiChildren.OfType(Of Brirobex.Vendedores)().Single().Dispose()
                Using dialogs As New Dialogs(), form As New Brirobex.Vendedores()
                    form.Show()
                    Ui.Pump()
                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "Grid")
                    Type(grid, grid.Rows.Count - 1, "Nome", "Ana")
                    Type(grid, grid.Rows.Count - 1, "Nome", "Rui")

                    ProgramForms.Click(form, "BtnGravar")
                    Ui.Pump()

                    Assert.Equal({"Dados gravados com sucesso!"}, dialogs.Messages)
                    Assert.Equal(2, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM FUNCIONARIOS WHERE Vendedor = 1")))
                    Assert.Equal(1, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM FUNCIONARIOS WHERE Vendedor = 1 AND Nome = 'Ana'")))
                    Assert.Equal(1, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM FUNCIONARIOS WHERE Vendedor = 1 AND Nome = 'Rui'")))
                    Assert.Equal({"Ana", "Rui"}, grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Cells("Codigo").Value IsNot Nothing AndAlso Not IsDBNull(r.Cells("Codigo").Value)).Select(Function(r) CStr(r.Cells("Nome").Value)).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The external codes opened for a customer are that customer's only, and the window closes.
    ''' </summary>
    <Fact>
    Public Sub CodigosExternosKeepsTheCustomersCodesAndCloses()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                For Each code In {"'C1', 'J1'", "'C2', 'K1'", "'C1', 'J2'"}
                    TestDatabase.Execute("INSERT INTO CODIGOS_EXTERNOS_CLIENTE_CB (Cod_Cliente, Cod_Externo, Quant, Med_X, Med_Y, VMed_X, VMed_Y, Preco_Manual, Desconto_1, Desconto_2, Desconto_3, Agravamentos) " &
                                         "VALUES (" & code & ", 1, 1000, 800, 1000, 800, 0, 0, 0, 0, 0)")
                Next
                Using form = ProgramForms.Create("Codigos_Externos_Cliente", "Edit", "C1")
                    form.Show()
                    Ui.Pump()

                    Dim codes = ProgramForms.Control(Of DataGridView)(form, "dgvCodigos")
                    Assert.Equal({"J1", "J2"}, codes.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("CodExternoDataGridViewTextBoxColumn").Value)).ToArray())

                    form.Close()
                    Ui.Pump()
                    Assert.False(form.Visible)
                End Using
            End Sub)
    End Sub

End Class
