' The lists that follow the line chosen in another list (a BindingSource bound to a relation of
' another BindingSource), driven as the user drives them.
Public Class RelatedListsTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' The thickness ranges shown are those of the current transformation of the open price table, and
    ''' typing a range's thickness stamps the transformation as modified and gives the range that table.
    ''' </summary>
    <Fact>
    Public Sub TabelasPrecosListsAndStampsTheRangesOfTheCurrentTransformation()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral'); INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Revenda'); " &
                                     "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos, NArestasAlt, NArestasLarg, ArestaMM, ArestaMM_2, ArestaMM_3) VALUES ('FURO', 'Furo', 1, 0, 0, 0, 0, 0); " &
                                     "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos, NArestasAlt, NArestasLarg, ArestaMM, ArestaMM_2, ArestaMM_3) VALUES ('FOSCO', 'Fosco', 2, 0, 0, 0, 0, 0); " &
                                     "INSERT INTO NEW_TRANSFORM_LN (CodigoCB, Espessura_Min, Espessura_Max, Valor) VALUES (1, 4, 6, 2.5); " &
                                     "INSERT INTO NEW_TRANSFORM_LN (CodigoCB, Espessura_Min, Espessura_Max, Valor, ID_TB_Precos) VALUES (2, 8, 10, 3, 2)")
                Using dialogs As New Dialogs(), form As New Brirobex.Tabelas_Precos()
                    form.Show()
                    Ui.Pump()
                    Dim escaloes = ProgramForms.Control(Of DataGridView)(form, "New_Transform_LNDataGridView")
                    Assert.Equal("1", ProgramForms.Control(Of TextBox)(form, "IDTextBox").Text)
                    Assert.Equal({4}, escaloes.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("Espessura_Min"))).ToArray())

                    Dim minimo = ProgramForms.Control(Of TextBox)(form, "Espessura_MinTextBox")
                    minimo.SelectAll()
                    minimo.Modified = True
                    minimo.SelectedText = "5"

                    Assert.Equal("1", ProgramForms.Control(Of TextBox)(form, "ID_TB_PrecosTextBox1").Text)
                    Assert.StartsWith("admin : ", ProgramForms.Control(Of TextBox)(form, "ModificadoTextBox2").Text)
                End Using
            End Sub)
    End Sub

End Class
