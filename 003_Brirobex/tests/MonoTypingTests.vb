' What a user types and adds under Mono reaches the rows and the database: the forms driven as the
' user drives them (focus a box, type, click), without writing a binding by hand.
Public Class MonoTypingTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>A sales document, whose supplier date is NULL, is listed (its date box left as it was).</summary>
    <Fact>
    Public Sub DocumentosListsAQuoteWithoutASupplierDate()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().TipoDocumento = "12"
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, GrandTotal) " &
                                     "VALUES ('ORC " & Date.Today.Year & "/1', 12, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 0, 36.41)")
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()

                    Assert.Equal(1, ProgramForms.Control(Of DataGridView)(form, "DOCUMENTO_CBDataGridView").Rows.Count)
                    Assert.Equal("Cliente Um", ProgramForms.Control(Of TextBox)(form, "Nome_ClienteTextBox").Text)
                End Using
            End Sub)
    End Sub

    ''' <summary>A new payment of a supplier receipt is dated today.</summary>
    <Fact>
    Public Sub RecibosForDatesANewPaymentToday()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO RECIBOS_FOR_CB (Codigo, Nome_Fornecedor, Data_Pago, Data_Emissao, Pago, Pendente, Valor_Total, Valor_Divida) " &
                                     "VALUES ('RF1', 'Fornecedor Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', '" & Date.Today.ToString("yyyy-MM-dd") & "', 0, 1, 100, 100)")
                Using dialogs As New Dialogs(), form As New Brirobex.Recibos_For()
                    form.Show()
                    Ui.Pump()
                    Dim recibos = ProgramForms.Control(Of DataGridView)(form, "RECIBOS_FOR_CBDataGridView")
                    ProgramForms.Invoke(form, "RECIBOS_FOR_CBDataGridView_CellDoubleClick", recibos, New DataGridViewCellEventArgs(0, 0))
                    ProgramForms.Click(form, "ToolStripButton2")

                    Assert.Equal(Date.Today, ProgramForms.Control(Of DateTimePicker)(form, "Data_PagoDateTimePicker1").Value)
                    Assert.Empty(dialogs.Messages)
                End Using
            End Sub)
    End Sub

End Class
