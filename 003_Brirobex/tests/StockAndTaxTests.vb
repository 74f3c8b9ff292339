' Manual stock note (FrmStockManual), the SAF-T (PT) export (FrmSaft10401) and the AT stock file
' (ComunicaStocks), through the forms' own code.
Public Class StockAndTaxTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ' The stock-note document type's series (type 33, NotaStock, from the seed), and an article with 10 in stock.
    Friend Shared Sub StockNoteSetup()
        TestDatabase.Execute("INSERT INTO Serial (Code, Description, Type, BeginDate, EndDate, ATCode, IsDefault, IsActive, IsDeleted) VALUES ('A', 'Série A', 1, '2000-01-01', '2099-12-31', 'AT1', 1, 1, 0)")
        TestDatabase.Execute("INSERT INTO SerialDocType (Code, SerialID, SerialCode, DocTypeID, DocTypeCode, Start, Counter, IsDefault, IsActive, IsDeleted) VALUES ('NS A', 1, 'A', 33, 'NS', 1, 1, 1, 1, 0)")
        TestDatabase.Execute("INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Unidade', 'UN')")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, ModoCalculo, Existencias, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_6) VALUES ('PERFIL', 'Perfil U', 1, 1, 10, 0, 0, 0, 0, 0)")
        TestDatabase.Execute("INSERT INTO StockZero (ID, Code, Stock, IsArchived) VALUES (1, 'PERFIL', 10, 0)")
    End Sub

    ' Opens the manual stock note, picks the warehouse and fills one line as the user would.
    Friend Shared Function SubmitStockLine(operation As String, quantity As Decimal) As List(Of String)
        ProgramForms.LoggedIn()
        Using form = ProgramForms.Create("FrmStockManual")
            Return ProgramForms.Answering({DialogResult.Yes, DialogResult.OK},
                Sub()
                    form.Show()
                    Application.DoEvents()
                    ProgramForms.Control(Of ComboBox)(form, "CmbPlace").SelectedIndex = 0
                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "DgvData")
                    grid.Rows.Add("perfil", Nothing, Nothing, Nothing, Nothing, operation, quantity, "Contagem")
                    ProgramForms.Invoke(form, "DgvData_CellValidated", grid, New DataGridViewCellEventArgs(0, 0))
                    ProgramForms.Click(form, "BtnSubmit")
                End Sub)
        End Using
    End Function

    <Fact>
    Public Sub AStockMovementChangesTheArticlesStock()
        ProgramForms.RunSta(
            Sub()
                StockNoteSetup()

                Dim messages = SubmitStockLine("+", 5D)

                Assert.Contains("Criada Nota de Stock NS A/1.", messages)
                Assert.Equal(15D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Existencias FROM PRODUTOS WHERE Codigo = 'PERFIL'")))
                Assert.Equal(5D, Convert.ToDecimal(TestDatabase.Scalar("SELECT StockIn FROM StockBody WHERE ProductCode = 'PERFIL' AND Type = 1 AND StockTypeID = 'E=0A.ACE'")))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT Counter FROM SerialDocType WHERE DocTypeID = 33")))
            End Sub)
    End Sub

    <Fact>
    Public Sub TakingOutMoreThanTheStockIsRefused()
        ProgramForms.RunSta(
            Sub()
                StockNoteSetup()

                Dim messages = SubmitStockLine("-", 11D)

                Assert.Contains("Existem operações que tornam o stock negativo!", messages)
                Assert.Equal(10D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Existencias FROM PRODUTOS WHERE Codigo = 'PERFIL'")))
                Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM StockHeader")))
            End Sub)
    End Sub

    ' Two glass panes of 1000 x 500, 8 mm, put in the waste place.
    <Fact>
    Public Sub AWasteLineIsSavedAsGarbage()
        ProgramForms.RunSta(
            Sub()
                StockNoteSetup()
                TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, ModoCalculo, Existencias, Med_Y, Med_X, Espessura, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_6) VALUES ('VIDRO', 'Vidro 8', 1, 1, 0, 1000, 500, 8, 1, 0, 0, 0, 0)")
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("FrmStockManual")
                    Dim messages = ProgramForms.Answering({DialogResult.Yes, DialogResult.OK},
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Control(Of ComboBox)(form, "CmbPlace").SelectedIndex = 1
                            Dim grid = ProgramForms.Control(Of DataGridView)(form, "DgvData")
                            grid.Rows.Add("vidro", 1000, 500, Nothing, Nothing, "+", 2D, "Partido")
                            ProgramForms.Invoke(form, "DgvData_CellValidated", grid, New DataGridViewCellEventArgs(0, 0))
                            ProgramForms.Click(form, "BtnSubmit")
                        End Sub)

                    Assert.Contains("Criada Nota de Stock NS A/1.", messages)
                    Assert.Equal(2D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Garbage FROM StockBody WHERE ProductCode = 'VIDRO' AND StockTypeID = 'L=LL.ACE'")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SubmittingAnEmptyNoteSavesNothing()
        ProgramForms.RunSta(
            Sub()
                StockNoteSetup()
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("FrmStockManual")
                    Dim messages = ProgramForms.Answering({DialogResult.Yes, DialogResult.OK},
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Control(Of ComboBox)(form, "CmbPlace").SelectedIndex = 0
                            ProgramForms.Click(form, "BtnSubmit")
                        End Sub)

                    Assert.DoesNotContain("Criada Nota de Stock NS A/1.", messages)
                    Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM StockHeader")))
                End Using
            End Sub)
    End Sub
End Class
