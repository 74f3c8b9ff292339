' Cutting optimisation of a batch (Optimizacao, run from Lotes_Ops) through the form's own code,
' on the optimal2dx stand-in, which lays the pieces on the sheets.
Public Class OptimisationTests

    Public Sub New()
        TestDatabase.Create()
        ' A cutting line (maker, machine, line), the sheet glass in the sheet warehouse and a batch
        ' of two glass lines: 2 of 1000 x 800 and 1 of 500 x 400 (mm).
        TestDatabase.Execute("INSERT INTO FABRICANTES_MAQUINAS (Descricao) VALUES ('Bottero')")
        TestDatabase.Execute("INSERT INTO MAQUINAS (Codigo_Fabricante, Modelo, Max_Chapa_X, Max_Chapa_Y, N_Niveis, Corte_Maximo) VALUES (1, 'VSX', 6000, 3210, 4, 0)")
        TestDatabase.Execute("INSERT INTO LINHA_MAQUINAS (Descricao, Fabricante, Maquina, Pasta_OPT, Predefinicao, Posicao_Chapa) VALUES ('Linha 1', 1, 1, '" & IO.Path.GetTempPath() & "', 1, 'Horizontal')")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Armazem, Med_X, Med_Y, Existencias, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Tipo_Prod_3, Prioritario) " &
                             "VALUES ('FL4', 'Float 4mm', 'Armazém Chapa', 3210, 2250, 2, 4, 0, 0, 0, 0, 10, 0, 0)")
        TestDatabase.Execute("INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-05', 0, 'FL4')")
        TestDatabase.Execute("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '1', 1000, 800, 2, 0, '0')")
        TestDatabase.Execute("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '2', 500, 400, 1, 0, '0')")
    End Sub

    <Fact>
    Public Sub OptimisingABatchLaysItsPiecesOnSheets()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().CodLoteOptz = "1"
                ProgramForms.Principal().CodProdOptz = "FL4"

                Using form = ProgramForms.Create("Optimizacao", "Optimizacao")
                    Dim messages = ProgramForms.Answering(DialogResult.OK,
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Click(form, "cbStart")
                        End Sub)

                    Assert.Empty(messages)
                    ' The three pieces (1000 x 800 twice and 500 x 400) fit on one 3210 x 2250 sheet.
                    Assert.Equal("3", ProgramForms.Control(Of Control)(form, "txtTotalVidros").Text)
                    Assert.Equal("1", ProgramForms.Control(Of Control)(form, "txtTotalChapas").Text)
                    Dim drawing = CType(ProgramForms.Member(form, "draw_Dll"), FensaRia.FensaRia)
                    Assert.Equal(3, drawing.infoSheet(drawing.indexListaDeChapas(0)).getNoPieces())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TooLittleSheetStockWarnsThatNotAllPiecesWerePlaced()
        ProgramForms.RunSta(
            Sub()
                ' The 1000 x 800 line now asks for 30 pieces: at most 8 fit on each of the two sheets in stock.
                TestDatabase.Execute("UPDATE LOTES_LN SET Quantidade = 30 WHERE Cod_Linha = '1'")
                ProgramForms.LoggedIn()
                ProgramForms.Principal().CodLoteOptz = "1"
                ProgramForms.Principal().CodProdOptz = "FL4"

                Using form = ProgramForms.Create("Optimizacao", "Optimizacao")
                    Dim messages = ProgramForms.Answering(DialogResult.OK,
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Click(form, "cbStart")
                        End Sub)

                    Assert.Equal("31", ProgramForms.Control(Of Control)(form, "txtVD").Text)
                    Assert.Equal("2", ProgramForms.Control(Of Control)(form, "txtTotalChapas").Text)
                    Assert.True(CInt(ProgramForms.Control(Of Control)(form, "txtTotalVidros").Text) < 31)
                    Assert.Single(messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PiecesLargerThanEverySheetWarnThatNotAllPiecesWerePlaced()
        ProgramForms.RunSta(
            Sub()
                ' Both lines now measure 4000 x 3000: none fits on a 3210 x 2250 sheet.
                TestDatabase.Execute("UPDATE LOTES_LN SET Med_X = 4000, Med_Y = 3000")
                ProgramForms.LoggedIn()
                ProgramForms.Principal().CodLoteOptz = "1"
                ProgramForms.Principal().CodProdOptz = "FL4"

                Using form = ProgramForms.Create("Optimizacao", "Optimizacao")
                    Dim messages = ProgramForms.Answering(DialogResult.OK,
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Click(form, "cbStart")
                        End Sub)

                    Assert.Equal("0", ProgramForms.Control(Of Control)(form, "txtTotalVidros").Text)
                    Assert.Contains("diferente do total de vidros pedidos", Assert.Single(messages))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnOrderCodeWithASlashAndNoSpaceIsOptimised()
        ProgramForms.RunSta(
            Sub()
                TestDatabase.Execute("UPDATE LOTES_LN SET Cod_OP = 'OP/25'")
                ProgramForms.LoggedIn()
                ProgramForms.Principal().CodLoteOptz = "1"
                ProgramForms.Principal().CodProdOptz = "FL4"

                Using form = ProgramForms.Create("Optimizacao", "Optimizacao")
                    Dim messages = ProgramForms.Answering(DialogResult.OK,
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Click(form, "cbStart")
                        End Sub)

                    Assert.Empty(messages)
                    Assert.Equal("3", ProgramForms.Control(Of Control)(form, "txtTotalVidros").Text)
                End Using
            End Sub)
    End Sub
End Class

' The shape table (Tabela_Formas, "Desenhar Molde"): the shape picked in its DataRepeater (the
' PowerPacks stand-in) decides which sizes the user may type and fills them from the pane's size.
Public Class ShapeTableTests

    Public Sub New()
        TestDatabase.Create()
        TestDatabase.Execute("INSERT INTO MOLDES_CB (Descricao) VALUES ('Circulares')")
        TestDatabase.Execute("INSERT INTO MOLDES_LN (CodigoCB, Descricao, Desactivado) VALUES (1, 'Círculo', 0)")
        TestDatabase.Execute("INSERT INTO MOLDES_LN (CodigoCB, Descricao, Desactivado) VALUES (1, 'Círculo pelo raio', 0)")
    End Sub

    <Fact>
    Public Sub PickingAShapeUnlocksItsSizesAndFillsThemFromThePane()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().Vidro_Altura = "1200"
                ProgramForms.Principal().Vidro_Largura = "800"

                Using form = ProgramForms.Create("Tabela_Formas", "C")
                    form.Show()
                    Application.DoEvents()
                    Dim shapes = ProgramForms.Control(Of Microsoft.VisualBasic.PowerPacks.DataRepeater)(form, "DataRepeater2")
                    Dim diameter = ProgramForms.Control(Of TextBox)(form, "DiametroTextBox")
                    Dim radius = ProgramForms.Control(Of TextBox)(form, "RaioTextBox")

                    ' Shape 2 is drawn from its radius: half the smaller side.
                    shapes.CurrentItemIndex = 1
                    Assert.False(radius.ReadOnly)
                    Assert.True(diameter.ReadOnly)
                    Assert.Equal("400", radius.Text)

                    ' Shape 1 is drawn from its diameter: the smaller side.
                    shapes.CurrentItemIndex = 0
                    Assert.False(diameter.ReadOnly)
                    Assert.True(radius.ReadOnly)
                    Assert.Equal("800", diameter.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheTrianglesRightMarginIsWhatThePaneWidthLeaves()
        ProgramForms.RunSta(
            Sub()
                TestDatabase.Execute("SET IDENTITY_INSERT MOLDES_LN ON; INSERT INTO MOLDES_LN (Codigo_Auto, CodigoCB, Descricao, Desactivado) VALUES (6, 1, 'Triângulo', 0)")
                ProgramForms.LoggedIn()
                ProgramForms.Principal().Vidro_Altura = "600"
                ProgramForms.Principal().Vidro_Largura = "1000"

                Using form = ProgramForms.Create("Tabela_Formas", "C")
                    form.Show()
                    Application.DoEvents()
                    ProgramForms.Control(Of Microsoft.VisualBasic.PowerPacks.DataRepeater)(form, "DataRepeater2").CurrentItemIndex = 2
                    ' A base of 800 with a left margin of 100 on the 1000 wide pane.
                    ProgramForms.Control(Of TextBox)(form, "BaseTextBox").Text = "800"
                    Dim left = ProgramForms.Control(Of TextBox)(form, "MrgEsqTextBox")
                    left.Text = "100"
                    ProgramForms.Invoke(form, "MrgEsqTextBox_KeyUp", left, New KeyEventArgs(Keys.D0))

                    Assert.Equal("100", left.Text)
                    Assert.Equal("100", ProgramForms.Control(Of TextBox)(form, "MrgDirTextBox").Text)
                End Using
            End Sub)
    End Sub

    ' Shape 20 (a prism) on a 1000 high, 200 wide pane: each slanted side adds its height (or base)
    ' over the tangent of its angle, typed in degrees, to the drawn width.
    <Fact>
    Public Sub ThePrismIsDrawnAsWideAsItsTwoAnglesMakeIt()
        ProgramForms.RunSta(
            Sub()
                TestDatabase.Execute("SET IDENTITY_INSERT MOLDES_LN ON; INSERT INTO MOLDES_LN (Codigo_Auto, CodigoCB, Descricao, Desactivado) VALUES (20, 1, 'Prisma', 0)")
                ProgramForms.LoggedIn()
                ProgramForms.Principal().Vidro_Altura = "1000"
                ProgramForms.Principal().Vidro_Largura = "200"

                Using form = ProgramForms.Create("Tabela_Formas", "C")
                    form.Show()
                    Application.DoEvents()
                    ProgramForms.Control(Of Microsoft.VisualBasic.PowerPacks.DataRepeater)(form, "DataRepeater2").CurrentItemIndex = 2
                    ' Both angles start at 45: 200 + 200 / tan 45 + 1000 / tan 45, and the side margins
                    ' of 100 the shape is given.
                    Assert.InRange(DrawnWidth(form, 1000), 1590, 1610)

                    ' An entry angle of 60 narrows the base side only: 200 + 200 / tan 60 + 1000 + 200.
                    Dim entry = ProgramForms.Control(Of TextBox)(form, "AltEsqTextBox")
                    entry.Text = "60"
                    ProgramForms.Invoke(form, "AltEsqTextBox_KeyUp", entry, New KeyEventArgs(Keys.D0))
                    Assert.InRange(DrawnWidth(form, 1000), 1505, 1525)
                End Using
            End Sub)
    End Sub

    ''' <summary>The pane's width as drawn in Picture1: its black outline's width over its height, times the pane's height.</summary>
    Private Shared Function DrawnWidth(form As Form, height As Integer) As Integer
        Dim image = CType(ProgramForms.Control(Of PictureBox)(form, "Picture1").Image, Drawing.Bitmap)
        Dim black = Drawing.Color.Black.ToArgb()
        Dim right = Enumerable.Range(0, image.Width).Last(Function(x) image.GetPixel(x, 0).ToArgb() = black)
        Dim bottom = Enumerable.Range(0, image.Height).Last(Function(y) image.GetPixel(0, y).ToArgb() = black)
        Return CInt(right / bottom * height)
    End Function
End Class

' The mould table (Tabelaformas3, "Formas"), opened for a shape type from TabelaFormas_TipoMolde.
Public Class MouldTableTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub LeavingTheHeightBoxSizesTheCircleFromTheTypedHeight()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("Tabelaformas3", "1")
                    form.Show()
                    Application.DoEvents()
                    ' On a 1000 x 1000 pane the user types 800 as the height and tabs away.
                    Dim altura = ProgramForms.Control(Of TextBox)(form, "TxtAltura")
                    altura.Text = ""
                    For Each c In "800"
                        ProgramForms.Invoke(form, "TxtAltura_KeyPress", altura, New KeyPressEventArgs(c))
                        altura.Text &= c
                    Next
                    ProgramForms.Invoke(form, "TxtAltura_LostFocus", altura, EventArgs.Empty)

                    Assert.Equal("800", ProgramForms.Control(Of TextBox)(form, "M1_Diametro").Text)
                End Using
            End Sub)
    End Sub
End Class
