' Manual stock note (FrmStockManual), the profile drawing of a document line (Draw_Perfil), the
' SAF-T (PT) export (FrmSaft10401) and the AT stock file (ComunicaStocks), through the forms' own code.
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

    ' A batch's stock line put 2 in the waste of a glass that now has 7 there: undoing the batch leaves 5.
    <Fact>
    Public Sub RevertingABatchTakesItsWasteBack()
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Existencias, Lixo) VALUES ('VIDRO', 'Vidro 8', 1, 0, 7); " &
                             "INSERT INTO StockBody (Type, BatchID, ProductID, ProductType, ProductCode, Garbage) VALUES (1, 3, 1, 'VD', 'VIDRO', 2)")
        Using context As New Brirobex.Model.ModelContext(TestDatabase.ConnectionString)
            Assert.True(context.Open())
            Assert.True(New Brirobex.StockDocImportClass(context).RevertDocument(context, 3))
        End Using
        Assert.Equal(5D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Lixo FROM PRODUTOS WHERE Codigo = 'VIDRO'")))
    End Sub

    ' An invoice whose line 1 is cut from a sheet leaving a 1200 x 800 offcut and two 600 x 400 waste
    ' pieces, and whose line 2 is a part with no size: the part is loaded with the rest, the offcut
    ' becomes a product, the offcut and waste are measured in m² (0.96 and 2 x 0.24), and the
    ' configured glass weight multiplier of 2.5 is reported as it is.
    <Fact>
    Public Sub ADocumentWithAnOffcutAndAPartWithNoSizeLoadsItsStock()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Unidade', 'UN'); " &
                                     "INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Move_Stock, ModoCalculo, Med_Y, Med_X, Espessura, Espessura2, Pelicula, Existencias) VALUES ('FL4', 'Float 4mm', 1, 1, 1, 3210, 2250, 4, 0, 0, 5); " &
                                     "INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Move_Stock, ModoCalculo, Existencias) VALUES ('PARAF', 'Parafuso', 1, 1, 1, 50); " &
                                     "INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, InvoiceStatus) VALUES ('FT A/1', 1, 'C1', 'Cliente Um', '2025-03-14', 'N'); " &
                                     "INSERT INTO DOCUMENTO_LN (Codigo, Linha, TpProd, VChapa, Cod_Prod, Altura, Largura, Area, Quantidade, OFM_StockOut_IDs, OFM_StockIn, OFM_Garbage) VALUES (1, 1, 'VS', 0, 'FL4', 1000, 500, 0.5, 1, '1x1', '1200x800x1', '600x400x2'); " &
                                     "INSERT INTO DOCUMENTO_LN (Codigo, Linha, TpProd, Cod_Prod, Quantidade) VALUES (1, 2, 'PC', 'PARAF', 2); " &
                                     "UPDATE CONFIGURACOES SET Var_Peso_Vidro = 2.5")
                Using context As New Brirobex.Model.ModelContext(TestDatabase.ConnectionString)
                    Dim ex As Exception = Nothing
                    Dim stock As New Brirobex.StockDocImportClass(context, -1, 1)
                    Assert.True(stock.Start(ex), If(ex Is Nothing, "", ex.Message))
                    Dim offcut = stock.Data.Select("Type = 1 AND Height = 1200")(0)
                    Dim waste = stock.Data.Select("Type = 0 AND Height = 600")(0)
                    Assert.Equal({0.96D, 0.96D, 0.24D, 0.48D}, {CDec(offcut("Measure")), CDec(offcut("QuantityMeasure")), CDec(waste("Measure")), CDec(waste("QuantityMeasure"))})
                    Assert.Equal(2.5D, stock.GlassWeightMultiplier)
                End Using
                Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM PRODUTOS WHERE Codigo = 'FL4' AND Med_Y = 1200 AND Med_X = 800")))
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

    ' A decorative profile with the metres given available, and the order (type 3) line 7 it is drawn for.
    Private Shared Sub ProfileSetup(available As Decimal)
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Tipo_Prod_5, Existencias, Existen_Dispon) VALUES ('PRF', 'Perfil decorativo', 1, 1, " & available & ", " & available & ")")
        TestDatabase.Execute("INSERT INTO DOCUMENTO_WORK_CB (CodDocumento) VALUES ('ENC 1')")
        TestDatabase.Execute("UPDATE CONFIGURACOES SET Desconto_Topos_RT = 0, Desconto_Topos_INC = 0, Desconta_Topos_Perfil = 0")
    End Sub

    ' Opens the profile drawing of line 7 (quantity 2, a 1000 x 500 pane), sets the horizontal bars
    ' (each a 1000 mm piece) and clicks OK, declining the printout; returns the dialog's result.
    Private Shared Function DrawProfile(bars As Integer, messages As List(Of String)) As DialogResult
        ProgramForms.LoggedIn()
        Using form As New Brirobex.Draw_Perfil(1000, 500, 0, 0, 1, "1", "3", "ENC 1", "7", "2", "PRF", 1, False, False)
            messages.AddRange(ProgramForms.Answering({DialogResult.OK, DialogResult.No},
                Sub()
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Control(Of NumericUpDown)(form, "NPerfilAlt").Value = bars
                    ProgramForms.Click(form, "btnOK")
                    Ui.Pump()
                End Sub))
            Return form.DialogResult
        End Using
    End Function

    ''' <summary>
    ''' A drawing of 2 m for a line of quantity 2 needs 4 m: with 3 m available it is refused, stays
    ''' open and books nothing.
    ''' </summary>
    <Fact>
    Public Sub AProfileDrawingBeyondTheStockForTheLineQuantityIsRefused()
        ProgramForms.RunSta(
            Sub()
                ProfileSetup(3D)
                Dim messages As New List(Of String)

                Assert.NotEqual(DialogResult.OK, DrawProfile(2, messages))

                Assert.Contains(messages, Function(m) m.StartsWith("Não tem perfil disponivel"))
                Assert.Equal(3D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Existen_Dispon FROM PRODUTOS WHERE Codigo = 'PRF'")))
                Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM PERFIL_VD_DOCUMENTO")))
            End Sub)
    End Sub

    ''' <summary>
    ''' A saved drawing (2 m x 2 booked, 4 m left) redrawn at 4 m x 2 needs 8 m against the 4 m left
    ''' and the 2 m given back: the change is refused and the stock stays as booked.
    ''' </summary>
    <Fact>
    Public Sub ARedrawnProfileBeyondTheStockForTheLineQuantityIsRefused()
        ProgramForms.RunSta(
            Sub()
                ProfileSetup(8D)
                Dim messages As New List(Of String)
                Assert.Equal(DialogResult.OK, DrawProfile(2, messages))
                Assert.Equal(4D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Existen_Dispon FROM PRODUTOS WHERE Codigo = 'PRF'")))

                Assert.NotEqual(DialogResult.OK, DrawProfile(4, messages))

                Assert.Contains(messages, Function(m) m.StartsWith("Não tem perfil disponivel"))
                Assert.Equal(4D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Existen_Dispon FROM PRODUTOS WHERE Codigo = 'PRF'")))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT Quant_A FROM PERFIL_VD_DOCUMENTO WHERE Codigo = 7")))
            End Sub)
    End Sub

    ''' <summary>
    ''' The drawing simulator (no document) asks to check the sizes when a pasted size is not a whole
    ''' number, instead of failing in the click.
    ''' </summary>
    <Fact>
    Public Sub TheProfileSimulatorRefusesAPastedSizeThatIsNotANumber()
        ProgramForms.RunSta(
            Sub()
                ProfileSetup(0D)
                ProgramForms.LoggedIn()
                Using form As New Brirobex.Draw_Perfil(1000, 1000, 0, 0, 1, "0", "3", "Cod Doc", "Linha Doc", "1", "", 1, False, True)
                    Dim messages = ProgramForms.Answering(DialogResult.OK,
                        Sub()
                            form.Show()
                            Ui.Pump()
                            ProgramForms.Control(Of TextBox)(form, "txtLargura").Text = "1200 mm"
                            ProgramForms.Control(Of TextBox)(form, "txtAltura").Text = "800"
                            ProgramForms.Click(form, "Button1")
                        End Sub)

                    Assert.Equal({"Verificar medidas do vidro!"}, messages)
                End Using
            End Sub)
    End Sub
End Class
