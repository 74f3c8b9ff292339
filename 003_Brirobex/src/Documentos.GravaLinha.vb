' Validates the line-entry fields of the documents form, saves the current document line, and then
' runs the follow-up steps that depend on that saved line. After the quantity and dimension
' checks, the data-bound row is written through the table adapter and the line's id is read back.
' That id, or the existing work code when editing, then drives several steps: the unique-product
' link, the optional image, line ordering, stock movements, work steps, DXF storage, surcharges,
' totals and the exemption code. Form-level state ties these steps together, and it is reset near
' the end so the next line starts fresh: NovoPedido, TProd, NewCorte, HasNewDxf, HasRemovedDxf,
' _formDxf and the Last* fields.
Imports System.IO
Imports BrirobexComponents
Imports Brirobex.Model
Imports BrirobexDXFLib.Dxf
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Printing
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports DevComponents
Imports DevComponents.DotNetBar
Imports System.Globalization.CultureInfo
Imports System.Net.Mail
Imports Brirobex.ReportsModel
Imports System.Xml.Schema
Imports System.Drawing

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 0 when input is rejected, before anything is saved. Otherwise it returns the Boolean
    ''' errobd, which is True if the save block threw or if the exemption-code update failed.
    ''' Everything after the Try block still runs when errobd is True; only the stock movements
    ''' inside Finally are skipped.
    ''' </summary>
    Private Function GravaLinha()
        Dim errobd As Boolean = False
        Dim Cod_Equipamento As String = Vd1.SelectedValue
        ' Width and height are copied here, before the optimisation step further down may
        ' overwrite the boxes. Stock movements for PC and VS lines therefore use the sizes as
        ' typed, not the optimised ones.
        Dim Larg As String = LarguraTextBox.Text
        Dim Alt As String = AlturaTextBox.Text
        Dim VLarg As String = VLarguraTextBox.Text
        Dim VAlt As String = VAlturaTextBox.Text
        Dim Qtd As String = QuantidadeTextBox.Text
        Dim Cod_Cx1 As String = Me.Cx1.SelectedValue
        Dim Cod_Cx2 As String = Me.Cx2.SelectedValue
        ' Perimeter in metres, rounded to 3 places, used as the profile quantity for VD and VT
        ' stock moves. For 1200 x 800 mm: 2.4 + 1.6 = 4.000. It is computed before any check
        ' below, so for products other than PC both boxes must already hold numeric text here.
        ' PC lines do not use it and get 0.
        Dim Quantidade_Corte_Reguet As Double = If(TpProdTextBox.Text = "PC", 0.0, Math.Round(CType((CInt(LarguraTextBox.Text) * 2 / 1000) + (CInt(AlturaTextBox.Text) * 2 / 1000), Double), 3, MidpointRounding.AwayFromZero))

        ' An empty quantity, or one that converts to zero, stops the save with a warning.
        If QuantidadeTextBox.Text.Length = 0 OrElse CType(QuantidadeTextBox.Text, Double) = 0 Then
            ' msg is not declared in this method. If idioma matches none of the cases, the message
            ' box shows whatever msg already held.
            Select Case My.Settings.idioma
                Case "it-IT" : msg = "Tem de introduzir a quantidade de artigos!"
                Case "fr-FR" : msg = "Tem de introduzir a quantidade de artigos!"
                Case "en-EN" : msg = "You must enter the products quantity!"
                Case "pt-PT" : msg = "Tem de introduzir a quantidade de artigos!"
                Case "es-ES" : msg = "Debe introducir el número de artículos!"
            End Select
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0
        End If
        ' For the listed document types, TProd takes the product type from the text box only while
        ' it holds the "NUL" sentinel. The sentinel is restored after every save, so each new line
        ' picks up its own type. For other document types, TProd keeps whatever value it already
        ' had.
        Select Case lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "13", "19", "21", "33", "34", "45"
                If TProd = "NUL" Then TProd = TpProdTextBox.Text

        End Select

        ' The dimension and virtual-size checks, and the optimised-size choice, apply only to
        ' product types other than PC.
        If TpProdTextBox.Text <> "PC" Then
            If CDbl(LarguraTextBox.Text) < 1 Or CDbl(AlturaTextBox.Text) < 1 Then
                Select Case My.Settings.idioma
                    Case "it-IT" : msg = "Verifique as medidas do vidro!"
                    Case "fr-FR" : msg = "Verifique as medidas do vidro!"
                    Case "en-EN" : msg = "Please check the gass measures!"
                    Case "pt-PT" : msg = "Verifique as medidas do vidro!"
                    Case "es-ES" : msg = "Compruebe las dimensiones del vidrio!"
                End Select
                MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return 0
            End If

            ' Virtual width is optional. A blank box passes, and any other value must be numeric
            ' and at least 1. Virtual height is checked the same way below.
            If VLarguraTextBox.Text.Trim.Length > 0 Then
                If Not IsNumeric(VLarguraTextBox.Text.Trim) Then
                    Select Case My.Settings.idioma
                        Case "it-IT" : msg = "Verifique as medidas virtuais do vidro!"
                        Case "fr-FR" : msg = "Verifique as medidas virtuais do vidro!"
                        Case "en-EN" : msg = "Please check the gass virtual measures!"
                        Case "pt-PT" : msg = "Verifique as medidas virtuais do vidro!"
                        Case "es-ES" : msg = "Compruebe las dimensiones virtual del vidrio!"
                    End Select
                    MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return 0
                Else
                    If CDbl(VLarguraTextBox.Text) < 1 Then
                        Select Case My.Settings.idioma
                            Case "it-IT" : msg = "Verifique as medidas virtuais do vidro!"
                            Case "fr-FR" : msg = "Verifique as medidas virtuais do vidro!"
                            Case "en-EN" : msg = "Please check the gass virtual measures!"
                            Case "pt-PT" : msg = "Verifique as medidas virtuais do vidro!"
                            Case "es-ES" : msg = "Compruebe las dimensiones virtual del vidrio!"
                        End Select
                        MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return 0
                    End If
                End If
            End If
            If VAlturaTextBox.Text.Trim.Length > 0 Then
                If Not IsNumeric(VAlturaTextBox.Text.Trim) Then
                    Select Case My.Settings.idioma
                        Case "it-IT" : msg = "Verifique as medidas virtuais do vidro!"
                        Case "fr-FR" : msg = "Verifique as medidas virtuais do vidro!"
                        Case "en-EN" : msg = "Please check the gass virtual measures!"
                        Case "pt-PT" : msg = "Verifique as medidas virtuais do vidro!"
                        Case "es-ES" : msg = "Compruebe las dimensiones virtual del vidrio!"
                    End Select
                    MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return 0
                Else
                    If CDbl(VAlturaTextBox.Text) < 1 Then
                        Select Case My.Settings.idioma
                            Case "it-IT" : msg = "Verifique as medidas virtuais do vidro!"
                            Case "fr-FR" : msg = "Verifique as medidas virtuais do vidro!"
                            Case "en-EN" : msg = "Please check the gass virtual measures!"
                            Case "pt-PT" : msg = "Verifique as medidas virtuais do vidro!"
                            Case "es-ES" : msg = "Compruebe las dimensiones virtual del vidrio!"
                        End Select
                        MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return 0
                    End If
                End If
            End If

            ' Commas are turned into dots so that Val, which only reads a dot as the decimal mark,
            ' parses decimal sizes. Pair 2 replaces the real size when its area beats pair 1. Only
            ' when it does not, pair 3 is compared, again against pair 1. Example: pair 1 is
            ' 1000x500 = 500000, pair 2 is 900x500 = 450000 and pair 3 is 1100x500 = 550000, so
            ' pair 3 is copied in. If neither is larger, the boxes are left unchanged.
            Dim v1 As Integer = Val(LargOpti_1TextBox.Text.Replace(",", ".")) * Val(AltOpti_1TextBox.Text.Replace(",", "."))
            If Val(LargOpti_2TextBox.Text.Replace(",", ".")) * Val(AltOpti_2TextBox.Text.Replace(",", ".")) > v1 Then
                Me.LarguraTextBox.Text = LargOpti_2TextBox.Text
                Me.AlturaTextBox.Text = AltOpti_2TextBox.Text
            Else
                If Val(LargOpti_3TextBox.Text.Replace(",", ".")) * Val(AltOpti_3TextBox.Text.Replace(",", ".")) > v1 Then
                    Me.LarguraTextBox.Text = LargOpti_3TextBox.Text
                    Me.AlturaTextBox.Text = AltOpti_3TextBox.Text
                End If
            End If

            ' Runs after the boxes may have been overwritten, so it sees the chosen sizes.
            Modifica_Medidas_Lote()
        End If
        Dim d As DateTime = DateTime.Now
        Dim val_minutos As Integer = d.Minute
        Dim val_minutos_str As String = val_minutos.ToString
        ' Only the minutes are zero-padded, so seven past nine shows as 9:07. Day, month and hour
        ' are written without padding.
        If val_minutos_str.Length = 1 Then val_minutos_str = "0" & val_minutos_str

        ModificadoTextBox.Text = Principal.lblUser.Text & " : " & DateTime.Now.Date.Day.ToString & "/" & DateTime.Now.Date.Month.ToString & "/" & DateTime.Now.Date.Year.ToString & " - " & DateTime.Now.Hour.ToString & ":" & val_minutos_str
        ' Writes the "modified by" stamp to the header identified by Codigo_AutoTextBox.
        Call Actualizar_Modificado(ModificadoTextBox.Text, Codigo_AutoTextBox.Text)
        CodigoTextBox1.Text = Codigo_AutoTextBox.Text
        Codigo_AutoTextBox1.Text = Codigo_AutoTextBox.Text
        ' InStr is 1-based, so Substring(Pos) starts just after the first dash. The second search
        ' then cuts the text at the next dash. For "AB-123-X", Pos is 3, giving "123-X", and the
        ' second Pos is 4, giving "123". With no dash, Pos is 0 and the whole text is kept.
        Dim Pos As Integer = InStr(CodigoTextBox2.Text, "-")
        Dim descricao_sum As String = CodigoTextBox2.Text.Substring(Pos, CodigoTextBox2.Text.Length - Pos)
        Pos = InStr(descricao_sum, "-")
        If Pos > 0 Then
            descricao_sum = descricao_sum.Substring(0, Pos - 1)
        End If
        ' The barcode label text is wrapped in asterisks around "L-" and the code.
        CBarrasLabel1.Text = "*L-" & Codigo_AutoTextBox3.Text & "*"
        ' The Last* fields keep a copy of this line's values in form-level state.
        LastCtrCustos = CtrCustosTextBox.Text
        LastAltura = AlturaTextBox.Text
        LastLargura = LarguraTextBox.Text
        ' Each combo value is read inside its own Try with an empty Catch. A failing read leaves
        ' that Last field with its earlier value and does not stop the save.
        Try
            LastVd1 = Vd1.SelectedValue
        Catch

        End Try
        Try
            LastCx1 = Cx1.SelectedValue
        Catch

        End Try
        Try
            LastVd2 = Vd2.SelectedValue
        Catch

        End Try
        Try
            LastCx2 = Cx2.SelectedValue
        Catch

        End Try
        Try
            LastVd3 = Vd3.SelectedValue
        Catch

        End Try
        LastRef = ReferenciaTextBox.Text
        LastNotas = NotasTextBox.Text
        LastPM2 = Preco_M2TextBox.Text
        If PrecoManualCheckBox.Checked Then
            LastPManual = True
        Else
            LastPManual = False
        End If
        ' Validate, followed by an explicit WriteValue, pushes the quantity text into the bound
        ' row. The adapter update below then writes the current quantity.
        Me.Validate()
        Me.QuantidadeTextBox.DataBindings.Item(0).WriteValue()
        Dim haveDxf As Boolean = False
        ' A FormaTextBox value other than "0" marks the line as having a shape. The InStr test
        ' stops " + FORMA" being appended again when the same line is saved more than once.
        ' haveDxf set here is only a first value; the DXF block further down may change it.
        If FormaTextBox.Text <> "0" Then
            haveDxf = True
            If InStr(DescricaoTextBox1.Text, "FORMA") = 0 Then
                DescricaoTextBox1.Text = DescricaoTextBox1.Text & " + FORMA"
            End If
        Else
            haveDxf = False
        End If

        ' Dots become commas before Int takes the whole part. Where the comma is the decimal
        ' separator, "2.7" therefore yields 2 units to produce.
        QuantProduzirTextBox.Text = Int(QuantidadeTextBox.Text.Replace(".", ","))
        Dim strLine As String = String.Empty
        ' The existing line's work code is captured before the save. It is used instead of the new
        ' id when an existing line is being edited.
        Dim strCodigoWork As String = Codigo_AutoTextBox2.Text
        Dim strQuantidade As String = QuantidadeTextBox.Text
        Dim strClientCode As String = Cod_ClienteTextBox.Text
        Dim strTipoLinha As String = Vd1.Text
        Dim strLastLine As String = String.Empty
        ' The exemption selection is remembered here and restored near the end, after the reloads
        ' below may have changed the combo.
        Dim RIsencaoCheck = RIsencaoComboBox.SelectedItem
        Dim RIsencaoCheckCode As String = RIsencaoCodeFromRIsencaoComboBox()
        Try
            Validate()
            ' EndEdit commits the pending row edit before Update writes the table. Only after that
            ' can GetLastLine return the id of the newest line for this document.
            DOCUMENTO_LNBindingSource.EndEdit()
            DOCUMENTO_LNTableAdapter.Update(BrirobexDataSet.DOCUMENTO_LN)
            strLine = GetLastLine(Codigo_AutoTextBox.Text)

            ' A new line is keyed by the id just read back, and an edited line by its work code.
            ' strLastLine holds whichever one applies, for the stock moves, the tree selection and
            ' the exemption update.
            If NovoPedido Then
                Call Cria_Descricao_da_Linha(strLine)
                Call Actualiza_CodBarras_Linha(strLine)
                strLastLine = strLine
            Else
                Call Cria_Descricao_da_Linha(strCodigoWork)
                Call Actualiza_CodBarras_Linha(strCodigoWork)
                strLastLine = strCodigoWork
            End If

            If strLastLine.Trim.Length > 0 AndAlso strLastLine.Trim <> "0" Then
                'Add Unique Product
                If uniqueProductID > 0 And Not IsNothing(uniqueProductCode) AndAlso uniqueProductCode.Trim.Length > 0 _
                    AndAlso (LblUniqueProductID.Text.Trim.Length = 0 _
                        Or LblUniqueProductCode.Text.Trim.Length = 0 _
                        Or LblUniqueProductID.Text.Trim = "0" _
                        Or LblUniqueProductID.Text.Trim = "-1" _
                        Or LblUniqueProductCode.Text.Trim = "0" _
                        Or LblUniqueProductCode.Text.Trim = "-1") Then

                    Dim doc_linhas As New Brirobex.Model.DocumentoLnTable(_modelContext, strLastLine, Nothing)
                    If Not doc_linhas.Refresh Then
                        MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        ' Only fields that are empty on the stored line are filled in.
                        ' itemHasChanged gates the Save, so nothing is written when both fields
                        ' were already set.
                        Dim itemHasChanged As Boolean = False
                        If Not IsNumeric(doc_linhas.UniqueProductID) Then
                            LblUniqueProductID.Text = uniqueProductID
                            doc_linhas.UniqueProductID = uniqueProductID
                            itemHasChanged = True
                        End If
                        If If(IsNothing(doc_linhas.UniqueProductCode), "", doc_linhas.UniqueProductCode) = "" Then
                            LblUniqueProductCode.Text = uniqueProductCode.Trim
                            doc_linhas.UniqueProductCode = uniqueProductCode.Trim
                            itemHasChanged = True
                        End If

                        'Atualizar o Codigo
                        Dim prodsTable As New Brirobex.Model.ProdutosTable(_modelContext, uniqueProductID, Nothing)
                        If Not prodsTable.Refresh Then
                            MessageBox.Show("Erro ao ler Produto Unico!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' The product's description is replaced by the line description only
                            ' while it still equals the unique product code, and only when the
                            ' line description is not blank.
                            If prodsTable.Descricao = uniqueProductCode Then
                                If Not IsNothing(doc_linhas.Descricao) Then
                                    If doc_linhas.Descricao.Trim.Length > 0 Then
                                        prodsTable.Descricao = doc_linhas.Descricao
                                        If Not prodsTable.Save("Descricao") Then
                                            MessageBox.Show("Erro: Não foi possível Gravar o Nome do Artigo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        If itemHasChanged Then
                            ' Save is given only the two unique-product column names. On failure
                            ' the user is told to remove the line and add it again.
                            If Not doc_linhas.Save("UniqueProductID", "UniqueProductCode") Then
                                MessageBox.Show("Erro: Não foi possível Associar Artigo Único a Linha de Documento (Gravação)." & vbCrLf & "Remova a Linha e Adicione Novamente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If
                    End If
                End If
            End If

            ' For non-PC lines flagged with an image, the file is re-encoded in its own format
            ' into a byte array. The array is stored in ImagemOptManual and then attached to the
            ' new line id. The Using blocks dispose the image before the stream is read out.
            If TProd <> "PC" Then
                If ImageLinha = True Then
                    Using s As New MemoryStream
                        Using image1 As System.Drawing.Image = System.Drawing.Image.FromFile("C:\Brirobex\OFMimgs\" & ImagemLinha)
                            image1.Save(s, image1.RawFormat)
                        End Using
                        ImagemOptManual = s.ToArray
                    End Using


                    Call Inserir_Imagem_Opt_Manual(ImagemOptManual, strLine)
                End If
            End If

        Catch ex As Exception
            errobd = True
        Finally
            Dim tipoproduto As String = TpProdTextBox.Text

            ' Always reloads the document's lines, even after a failed save, so the grid reflects
            ' what is actually stored.
            Me.DOCUMENTO_LNTableAdapter.FillLinhasDoc(Me.BrirobexDataSet.DOCUMENTO_LN, CType(Codigo_AutoTextBox.Text, Long))

            ' A new line gets its own id as its LineOrder, so lines start out ordered by creation.
            If NovoPedido Then
                Dim strOrder As Long = If(strLine.Trim.Length > 0, CType(strLine.Trim, Long), 0)
                If strOrder > 0 Then
                    Dim _modelContext_ As ModelContext = New ModelContext(My.Settings.BrirobexConnectionString)
                    If _modelContext_.ConnectionState = ConnectionState.Open Then
                        MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        Dim linhas As New Brirobex.Model.DocumentoLnTable(_modelContext, strOrder, Nothing)
                        If Not linhas.Refresh Then
                            MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            linhas.LineOrder = strOrder
                            If linhas.Save("LineOrder") = False Then
                                MessageBox.Show("Erro ao gravar cabeçalho ordem da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If

                        End If
                    End If
                End If
            End If

            Actualiza_Indice_Linhas()

            ' Stock movement depends on document type and product type. The first group deducts
            ' physical and available stock, and the second group adds both. Type "23" adds ordered
            ' and available stock, while types "3", "5" and "6" deduct available stock only. VD
            ' moves profile Cx1 by the perimeter, and VT moves both Cx1 and Cx2 by the perimeter.
            ' Those two profile moves do not depend on Qtd. VS moves stock only when
            ' VChapaCheckBox is checked.
            If errobd = False Then

                Select Case lblTipoDoc.Text
                    Case "1", "7", "8", "9", "13", "19", "21", "25", "45"
                        Select Case tipoproduto
                            ' In the deducting group, PC moves Qtd with sizes "0". The adding
                            ' group passes the typed width and height instead.
                            Case "PC" : Call Descontar_Stock_Fisico(Cod_Equipamento, "0", "0", Qtd, tipoproduto) : Call Descontar_Stock_Disponivel(Cod_Equipamento, "0", "0", Qtd, tipoproduto, strLastLine)
                            Case "VS"
                                If VChapaCheckBox.Checked = True Then Call Descontar_Stock_Fisico(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto) : Call Descontar_Stock_Disponivel(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto, strLastLine)
                            Case "VD" : Call Descontar_Stock_Fisico(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto) : Call Descontar_Stock_Disponivel(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                            Case "VT" : Call Descontar_Stock_Fisico(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto) : Call Descontar_Stock_Disponivel(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                                Call Descontar_Stock_Fisico(Cod_Cx2, "0", "0", Quantidade_Corte_Reguet, tipoproduto) : Call Descontar_Stock_Disponivel(Cod_Cx2, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                        End Select
                    Case "14", "16", "20", "22", "24"
                        Select Case tipoproduto
                            Case "PC" : Call Adicionar_Stock_Fisico(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto) : Call Adicionar_Stock_Disponivel(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto, strLastLine)
                            Case "VS"
                                If VChapaCheckBox.Checked = True Then Call Adicionar_Stock_Fisico(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto) : Call Adicionar_Stock_Disponivel(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto, strLastLine)
                            Case "VD" : Call Adicionar_Stock_Fisico(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto) : Call Adicionar_Stock_Disponivel(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                            Case "VT" : Call Adicionar_Stock_Fisico(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto) : Call Adicionar_Stock_Disponivel(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                                Call Adicionar_Stock_Fisico(Cod_Cx2, "0", "0", Quantidade_Corte_Reguet, tipoproduto) : Call Adicionar_Stock_Disponivel(Cod_Cx2, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                        End Select
                    Case "23"
                        Call Adicionar_Stock_Encomendado(Cod_Equipamento, Larg, Alt, Qtd)
                        Call Adicionar_Stock_Disponivel(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto, strLastLine)
                    Case "3", "5", "6"
                        Select Case tipoproduto
                            Case "PC" : Call Descontar_Stock_Disponivel(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto, strLastLine)
                            Case "VS"
                                If VChapaCheckBox.Checked = True Then Call Descontar_Stock_Disponivel(Cod_Equipamento, Larg, Alt, Qtd, tipoproduto, strLastLine)
                            Case "VD" : Call Descontar_Stock_Disponivel(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                            Case "VT"
                                Call Descontar_Stock_Disponivel(Cod_Cx1, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                                Call Descontar_Stock_Disponivel(Cod_Cx2, "0", "0", Quantidade_Corte_Reguet, tipoproduto, strLastLine)
                        End Select
                    ' Type "4" moves stock only for VS lines with notes. It passes the picked used
                    ' items and offcut lists with the line id, then reports the outcome in a
                    ' message box either way.
                    Case "4"
                        If NotasTextBox.Text.Length > 0 Then
                            If tipoproduto = "VS" Then
                                Dim linhaPCDV As Long = If(strLine.Trim.Length > 0, CType(strLine.Trim, Long), 0)

                                If Not Descontar_Stock_Fisico_OFM(PickRetalhosProdutoUsadosList, PickRetalhosProdutoRetalhosList, linhaPCDV) Then
                                    MessageBox.Show("Erro ao atualizar stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Else
                                    MessageBox.Show("Stock Actualizado com Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            End If
                        End If
                End Select
            End If
        End Try

        ' For a new cut, ExisteFAC selects Inserir_Corte when its result is above zero, and
        ' Inserir_Corte_Auto otherwise. VD and VT lines also get the four further work steps; VS
        ' lines get only the cut. TProd here is the value settled near the top of the method.
        If NewCorte = True Then
            If CType(DOCUMENTO_WORK_CBTableAdapter.ExisteFAC(CodigoTextBox2.Text), Integer) > 0 Then
                Select Case TProd
                    Case "VD", "VT"
                        Inserir_Corte(strLine, False)
                        Inserir_Dobragem(strLine, False)
                        Inserir_Butyl(strLine, False)
                        Inserir_Silica(strLine, False)
                        Inserir_Montagem(strLine, False)
                    Case "VS"
                        Inserir_Corte(strLine, False)
                End Select
            Else
                Select Case TProd
                    Case "VD", "VT"
                        Inserir_Corte_Auto(strLine)
                        Inserir_Dobragem(strLine, False)
                        Inserir_Butyl(strLine, False)
                        Inserir_Silica(strLine, False)
                        Inserir_Montagem(strLine, False)
                    Case "VS"
                        Inserir_Corte_Auto(strLine)
                End Select

            End If
            NewCorte = False
        End If

        ' Restores the sentinel that makes the type check near the top take the next line's
        ' product type.
        TProd = "NUL"

        Call DisableTXTs()

        ' A pending new drawing forces haveDxf to True, and a pending removal forces it to False.
        ' Otherwise the stored drawing for the line id is checked. A result of -1 is logged and
        ' shown as an error, 1 sets haveDxf, and any other result keeps the shape-based value set
        ' earlier.
        If _configuracoesHasDxf Then
            Dim DxfExists As Integer = -1
            If HasNewDxf Then
                DxfExists = -1
                haveDxf = True
            ElseIf HasRemovedDxf Then
                DxfExists = 0
                haveDxf = False
            Else
                Dim linhacorte As Long = If(strLine.Trim.Length > 0, CType(strLine.Trim, Long), 0)
                If linhacorte > 0 Then
                    Dim _modelContext_1 As ModelContext = New ModelContext(My.Settings.BrirobexConnectionString)
                    If _modelContext_1.ConnectionState = ConnectionState.Open Then
                        MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        Dim DxfFromLine As New Brirobex.Model.DxfDrawTable(_modelContext, linhacorte, Nothing)
                        DxfExists = DxfFromLine.CheckIfExists(False)
                        If DxfExists = -1 Then
                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao verificar existência de dxf!")
                            MessageBox.Show("Erro ao verificar existência de dxf!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ElseIf DxfExists = 1 Then
                            haveDxf = True
                        End If
                    End If
                End If
            End If
        End If

        ' New lines key the mould and surcharge inserts by the new id. Edited lines use the work
        ' code, and their surcharges are updated when the grid has rows or deleted when it is
        ' empty.
        If NovoPedido Then
            If haveDxf Then
                Inserir_Work_Molde(strLine, False)
            End If
            If DGridAgravamentos.RowCount > 0 Then
                NEW_Agravamentos_Linha(strLine)
            End If
        Else
            If haveDxf Then
                Inserir_Work_Molde(strCodigoWork, False)
            End If
            If DGridAgravamentos.RowCount > 0 Then
                UPDATE_Agravamentos_Linha(strCodigoWork)
            Else
                If DGridAgravamentos.RowCount = 0 Then
                    DELETE_Agravamentos_Linha(strCodigoWork)
                End If
            End If
        End If

        ' The new/edit flags are cleared before the price, line list and totals are refreshed, so
        ' those calls see the form out of edit mode.
        NovoPedido = False
        EditReg = False
        Call Actualiza_Preco_Especial(Cod_ClienteTextBox.Text, cdp, Preco_M2TextBox.Text)
        Call Actualiza_Linhas()
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
        ' Matches cell 11 against the line just saved (a new line's id, an edited line's work code).
        ' The last matching node is selected.
        For Each node As DevComponents.AdvTree.Node In AdvTree1.Nodes

            If node.Cells.Item(11).Text = strLastLine Then
                AdvTree1.SelectedNode = node
            End If
        Next


        If Not IsNothing(AdvTree1.SelectedNode) Then
            Try
                ' Reloads DOCUMENTO_LN for the selected node's cell 11 value. Any exception from
                ' the reload is ignored.
                DOCUMENTO_LNTableAdapter.FillByCodSelec(BrirobexDataSet.DOCUMENTO_LN, AdvTree1.SelectedNode.Cells(11).Text.ToString)
            Catch

            End Try
        End If

        If _configuracoesHasDxf Then
            ' Runs only after an error-free save with the DXF form open. A deleted drawing is
            ' removed, and any other drawing is saved under the line id, which is assigned just
            ' before DatabaseSave. On success the pending flag is cleared and the tree is reloaded
            ' with its selected index restored. In every path through this block the form is then
            ' closed, disposed and released, and the button colour is reset.
            If Not errobd And Not _formDxf Is Nothing Then
                Dim linhacorte As Long = If(strLine.Trim.Length > 0, CType(strLine.Trim, Long), 0)
                If linhacorte = 0 Then
                    MessageBox.Show("Dxf não gravado (documentoLnId = 0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    If Not _formDxf.BrirobexDXFCanvas.DxfDraw Is Nothing Then
                        If _formDxf.IsDeleted Then
                            If Not CType(_formDxf.BrirobexDXFCanvas.DxfMachineDraw, DxfDraw).DatabaseDelete Then
                                MessageBox.Show("Erro ao remover DXF!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Else
                                HasRemovedDxf = False
                                Dim backupRowIndex = AdvTree1.SelectedIndex
                                MessageBox.Show("Dxf removido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Call Actualiza_Linhas()
                                AdvTree1.SelectedIndex = backupRowIndex
                            End If
                        Else
                            _formDxf.Id = linhacorte
                            If Not _formDxf.BrirobexDXFCanvas.DxfDraw.DatabaseSave Then
                                MessageBox.Show("Erro ao gravar DXF!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Else
                                HasNewDxf = False
                                Dim backupRowIndex = AdvTree1.SelectedIndex
                                MessageBox.Show("Dxf gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Call Actualiza_Linhas()
                                AdvTree1.SelectedIndex = backupRowIndex
                            End If
                        End If
                    End If
                End If
                _formDxf.Close()
                _formDxf.Dispose()
                _formDxf = Nothing
                BtnDxf.BackColor = Control.DefaultBackColor
            End If
        End If

        ' Puts back the exemption selection captured before the save.
        RIsencaoComboBox.SelectedItem = RIsencaoCheck

        ' The exemption code is written only when one was chosen and strLastLine is a positive
        ' number. CLng is reached only after IsNumeric passes. A failed write sets errobd, so the
        ' caller still sees an error after the rest of the method succeeded.
        If Not IsNothing(RIsencaoCheckCode) And IsNumeric(strLastLine) AndAlso CLng(strLastLine) > 0 Then
            If Not RIsencaoCodeDatabaseUpdate(CLng(strLastLine), RIsencaoCheckCode) Then
                errobd = True
            End If
        End If

        Return errobd
    End Function


End Class
