Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports BrirobexComponents
Imports Brirobex.Model
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Globalization

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Entry point for saving the line being edited. After importing a reused unique article,
    ''' Grava_Linha calls ToolStripButton4.PerformClick again. That nested save also passes through
    ''' this licence check before any validation runs a second time.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Any result that Val reads as zero or more blocks the save. A non-numeric result also
        ' blocks it, because Val turns it into 0.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            ' The Exit Sub below leaves every form field as typed, so nothing entered on the line
            ' is lost when the save is refused.
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Reached only when Val gives a negative number. For example, a result of "-12" reads as
        ' -12 and lets the save go on, while "0" or "30" stop above.
        Grava_Linha()
    End Sub

    ''' <summary>Checks and saves the line being edited (once the licence is valid).</summary>
    Private Sub Grava_Linha()
        ' This does not stop the save. Moving focus raises Leave and Validated on the control that
        ' had it, and DoEvents lets those events run before the checks below read the form.
        If If(IsNothing(Vd1.SelectedValue), String.Empty, Vd1.SelectedValue).ToString.Trim = String.Empty Then
            ' With no product selected in Vd1, focus moves to the quantity box. The checks below
            ' still run in full.
            QuantidadeTextBox.Select()
            Application.DoEvents()
        End If

        ' The edge sizes must match only when DecaladoCheckBox is unticked. When it is ticked,
        ' each glass keeps its own edge size. Product types other than VD and VT skip this check.
        If DecaladoCheckBox.Checked = False Then
            ' For VD only the first two glasses are compared, and ArestaMM_3 is ignored. For
            ' example, 4 and 4 pass, while 4 and 5 stop the save.
            If TpProdTextBox.Text = "VD" Then
                'verificar se todos têm a mesma aresta com o ArestaMMNumericUpDown
                If ArestaMMNumericUpDown.Value <> ArestaMM_2NumericUpDown.Value Then
                    MessageBox.Show("O tamanho da aresta tem que ser igual em todos os vidros!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Focus goes to the first edge field whichever value differs, so the user
                    ' corrects from the first glass onward.
                    ArestaMMNumericUpDown.Focus()
                    Exit Sub
                End If
            Else
                ' For VT the three edge sizes are compared in pairs: first with second, then
                ' second with third. For example, 4, 4 and 6 pass the first comparison and fail
                ' the second. Or is not short-circuit, so both comparisons are always evaluated.
                If TpProdTextBox.Text = "VT" Then
                    'verificar se todos têm a mesma aresta com o ArestaMMNumericUpDown
                    If (ArestaMMNumericUpDown.Value <> ArestaMM_2NumericUpDown.Value) _
                    Or (ArestaMM_2NumericUpDown.Value <> ArestaMM_3NumericUpDown.Value) Then
                        MessageBox.Show("O tamanho da aresta tem que ser igual em todos os vidros!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' As with VD, focus goes to the first edge field even when only the third
                        ' glass differs.
                        ArestaMMNumericUpDown.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If


        ' Trim makes a box holding only spaces count as empty, so such a box gets this message and
        ' not the zero check below.
        If Trim(QuantidadeTextBox.Text).Length = 0 Then
            MessageBox.Show("Tem de inserir a quantidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Only Focus is called here, because the box is blank and there is nothing to select.
            QuantidadeTextBox.Focus()
            Exit Sub
        End If
        ' The comma becomes a dot because Val only reads the dot as a decimal point. "0,5" passes
        ' as 0.5. Text that Val cannot read gives 0 and is rejected.
        If Val(QuantidadeTextBox.Text.Replace(",", ".")) <= 0 Then
            MessageBox.Show("A quantidade tem de ser superior a Zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            QuantidadeTextBox.Focus()
            ' SelectAll highlights the rejected value, so typing replaces it at once.
            QuantidadeTextBox.SelectAll()
            Exit Sub
        End If
        ' Only negative prices are refused. An empty price box reads as 0 and is accepted.
        If Val(Preco_M2TextBox.Text.Replace(",", ".")) < 0 Then
            MessageBox.Show("Não pode inserir preços negativos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Preco_M2TextBox.Focus()
            ' SelectAll highlights the negative price so it can be retyped directly.
            Preco_M2TextBox.SelectAll()
            Exit Sub
        End If

        ' Only a line whose Vd1 value equals the free-article code in My.Settings.ArtigoLivre
        ' needs a description. Any other product passes with DescricaoTextBox1 empty. And
        ' evaluates both sides, so the description is read even when the code does not match.
        If Vd1.SelectedValue = My.Settings.ArtigoLivre.ToString And DescricaoTextBox1.Text.Trim.ToString = "" Then
            ' No control is focused here, so focus stays where it was when the button was pressed.
            MessageBox.Show("Não pode gravar a linha sem descrição!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' A single space in RIsencaoComboBox means no exemption reason is chosen. A zero or empty
        ' rate (Val gives 0 for both) needs a real reason before the line can be saved.
        If Val(Taxa_IvaTextBox.Text.Replace(",", ".")) = 0 And RIsencaoComboBox.Text = " " Then
            MessageBox.Show("Tem de preencher a razão de isenção de iva adequada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Opening the list shows the exemption reasons at once. The PeachPuff colour stays
            ' until a later attempt gets past this check and the colour is reset to White.
            RIsencaoComboBox.DroppedDown = True
            RIsencaoComboBox.BackColor = Color.PeachPuff
            Exit Sub
        End If

        ' Only empty or blank text is refused. The chosen method itself is not checked here.
        If Trim(MdCalcComboBox.Text).Length = 0 Then
            MessageBox.Show("Por favor verificar o método de cálculo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The error path above paints the combo PeachPuff. Reaching here means the check passed,
        ' so the normal colour comes back.
        RIsencaoComboBox.BackColor = Color.White

        ' The order of these two steps matters. First, a positive rate clears the exemption
        ' reason. Then any reason still selected forces the rate to "0". For example, rate 23 with
        ' a reason chosen keeps 23 and loses the reason, and rate 0 with a reason keeps both. If
        ' the order were reversed, a leftover reason would zero a positive rate. The result is
        ' that a saved line has either a positive rate and no reason, or a reason and a zero rate.
        If Val(Taxa_IvaTextBox.Text.Replace(",", ".")) > 0 Then
            RIsencaoComboBox.Text = " "
        End If
        If Not RIsencaoComboBox.Text = " " Then
            Taxa_IvaTextBox.Text = "0"
        End If
        ' These values go to Val without the comma replacement, so only the digits before a comma
        ' count in the comparison. Values above 100 are written back as "100".
        If Val(Desconto_1TextBox.Text) > 100 Then
            ' For example, "150" becomes "100", while "-10" and "99,9" are left as typed, since
            ' Val reads the latter as 99.
            Desconto_1TextBox.Text = "100"
        End If
        If Val(Desconto_2TextBox.Text) > 100 Then
            Desconto_2TextBox.Text = "100"
        End If
        If Val(Desconto_3TextBox.Text) > 100 Then
            Desconto_3TextBox.Text = "100"
        End If

        ' Stock sheet check. Look for an active product record with the same code as the value
        ' selected in Vd1 whose sizes match the entered width and height in either orientation.
        If VChapaCheckBox.CheckState = CheckState.Checked Then
            ' The connection string comes from the application settings. The adapter builds its
            ' own SqlConnection from it.
            Dim strDatab As String = My.Settings.BrirobexConnectionString
            ' Newest first matters. When no size matches, the first row is the record cloned into
            ' the new sheet. Only active records count, so a code whose records are all inactive
            ' ends in the no-rows branch.
            Dim sqlDad As New SqlClient.SqlDataAdapter("SELECT Cod_Auto,MED_X,MED_Y FROM PRODUTOS WHERE Activo = 1 AND CODIGO = @Codigo ORDER BY Cod_Auto DESC", New SqlClient.SqlConnection(strDatab))
            ' @Codigo takes the text of the Vd1 selection. Because it is a parameter, the value is
            ' kept out of the SQL text.
            sqlDad.SelectCommand.Parameters.AddWithValue("@Codigo", Vd1.SelectedValue.ToString)
            Dim Prodch As New DataSet
            Dim dRow As DataRow

            ' The adapter opens and closes the connection it was given itself, so no explicit Open
            ' or Close is needed here.
            sqlDad.Fill(Prodch, "PRODUTOS")


            ' Hh counts matching rows, but only whether it is zero is used below. One match or
            ' several both let the save continue without creating anything.
            Dim Hh As Integer = 0

            For Each dRow In Prodch.Tables("PRODUTOS").Rows
                ' The sizes are compared as text. The entered text must equal the stored value's
                ' string form exactly. For example, "1200" matches a stored 1200 whichever way
                ' round the two sides are entered.
                If (dRow("MED_X").ToString = LarguraTextBox.Text And dRow("MED_Y").ToString = AlturaTextBox.Text) Or (dRow("MED_X").ToString = AlturaTextBox.Text And dRow("MED_Y").ToString = LarguraTextBox.Text) Then
                    Hh += 1
                End If
            Next

            ' Zero comes about in two cases: the code has active records only in other sizes, or
            ' it has none at all. The row count below tells the two cases apart.
            If Hh = 0 Then
                MessageBox.Show("Não tem código aberto de vidro em chapa com as medidas pedidas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' With no active record there is nothing to clone. After the warning, the save
                ' stops in the final Else.
                If Prodch.Tables("PRODUTOS").Rows.Count > 0 Then
                    ' Yes builds the sheet and then falls through to the rest of the save. No
                    ' stops the save and creates nothing.
                    If MessageBox.Show("Confirma a criação de chapa com as novas medidas?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' Clone the newest active record so the new sheet inherits all its
                        ' settings except the sizes, warehouse and rack set below.
                        Dim PR As New ProdutosTable(_modelContext, Prodch.Tables("PRODUTOS").Rows(0)("Cod_Auto"), Nothing)
                        ' When Refresh returns False, the record could not be loaded. No clone is
                        ' made and nothing is written.
                        If Not PR.Refresh Then
                            MessageBox.Show("Erro ao Obter Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                        ' The clone takes its fields from the loaded record. The changes below
                        ' apply only to the clone, not to PR.
                        Dim PRod As ProdutosTable = PR.CloneAsNew

                        ' Or evaluates both IsNumeric calls, and either side failing stops the
                        ' save. As a result, the CInt calls below never receive non-numeric text.
                        If Not IsNumeric(LarguraTextBox.Text) Or Not IsNumeric(AlturaTextBox.Text) Then
                            MessageBox.Show("Erro ao Obter Medidas de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                        ' CInt rounds a fractional size before the range test. Each side must come
                        ' out between 1 and 9999.
                        If CInt(LarguraTextBox.Text) < 1 Or CInt(AlturaTextBox.Text) < 1 Or CInt(LarguraTextBox.Text) > 9999 Or CInt(AlturaTextBox.Text) > 9999 Then
                            ' For example, a width of "0" or "10000" stops here, while "9999"
                            ' passes.
                            MessageBox.Show("Erro ao Obter Medidas de Produto (fora de parametros)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                        ' The larger side always goes to Med_X. For example, 600 x 2000 is stored
                        ' as Med_X 2000 and Med_Y 600. Equal sides take the Else branch, which
                        ' gives the same result.
                        If CInt(LarguraTextBox.Text) > CInt(AlturaTextBox.Text) Then
                            ' The sizes are assigned as typed. Their CInt forms were used above
                            ' only to choose which side goes to Med_X.
                            PRod.Med_X = LarguraTextBox.Text
                            PRod.Med_Y = AlturaTextBox.Text
                        Else
                            PRod.Med_X = AlturaTextBox.Text
                            PRod.Med_Y = LarguraTextBox.Text
                        End If

                        ' Every sheet created here gets the same fixed warehouse and rack,
                        ' whatever the cloned record held.
                        PRod.Armazem = "Armazém Chapa"
                        PRod.Cavalete = "Cavalete 1 - Chapa"

                        ' Save in two steps. EntityId exists only after the first insert, and the
                        ' barcode is built from it. For example, ID 1532 gives "*1532-" & Codigo &
                        ' "*".
                        If PRod.Save(Nothing) = False Then
                            ' LastException holds the error from the failed Save, and it is logged
                            ' before the user sees the message.
                            _modelContext.LogException(_modelContext.LastException)
                            MessageBox.Show("Erro ao Criar Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        PRod.CBarras = "*" & PRod.EntityId & "-" & PRod.Codigo & "*"
                        ' The second save writes only the CBarras column.
                        If Not PRod.Save(New String() {"CBarras"}) Then
                            ' The product inserted by the first save stays in place without the
                            ' new barcode, and the save of the document line stops here.
                            _modelContext.LogException(_modelContext.LastException)
                            MessageBox.Show("Erro ao Actualizar Código de Barras de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    Else
                        ' Declining the creation stops the save. The form keeps its values, so the
                        ' sizes can be changed and the save tried again.
                        Exit Sub
                    End If
                Else
                    ' Reached when the code has no active record at all. The warning above is the
                    ' only feedback.
                    Exit Sub
                End If

            End If
        End If


        ' From here on, the checks apply only to supplier document types. The "NUL" marker in
        ' TProd is replaced by the product type shown on the form.
        If Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(TpDoc) Then
            ' TProd is not local to this method, so the substituted value stays in place for the
            ' rest of this call and for later calls.
            If TProd = "NUL" Then TProd = TpProdTextBox.Text
            ' A new supplier order for VD or VT must be made as a unique article. Otherwise the
            ' save stops here.
            If TpDoc = Model.DocumentoCbTable.TipoDocumento.Encomenda_Fornecedor And {"VD", "VT"}.Contains(TProd) And NovoPedido Then
                ' This Return, like every Return in this block, comes before the in-progress flag
                ' is set further down. No flag needs releasing on these paths.
                If Not Me.ChkUniqueProduct.Checked Then
                    MessageBox.Show("Encomendas de Vidros Duplos / Triplos Têm que ser tratadas como Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
            End If
            ' A filled LblUniqueProductCode means an article was already chosen. This whole block
            ' is then skipped, and the method goes straight on to the quantity and save steps
            ' below.
            If Me.ChkUniqueProduct.Checked AndAlso Me.LblUniqueProductCode.Text.Trim.Length = 0 Then
                ' Clear the previous choice first, so a flow cut short below leaves no ID or code
                ' from an earlier line.
                Me.uniqueProductID = 0
                Me.uniqueProductCode = Nothing
                If MessageBox.Show("Confirma a Construção de Artigo Único?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' These locals are shared by every query in the block. Each query rebuilds SQL
                    ' and Parameters and resets Okay before its ExecuteScalar call, so results
                    ' from one query are not mistaken for the next.
                    Dim SQL As String = String.Empty
                    Dim Parameters As Dictionary(Of SqlParameter, Object) = Nothing
                    Dim ReadID As Object = Nothing
                    Dim Okay As Boolean = False
                    Dim DefaultProductCodeVal As String = String.Empty
                    Parameters = New Dictionary(Of SqlParameter, Object)
                    ' Find the unique code used most recently for this supplier and this product
                    ' combination. It is offered as the default answer in the InputBox.
                    SQL = "SELECT TOP 1 dln.UniqueProductCode FROM Documento_Ln dln LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto LEFT OUTER JOIN Produtos p ON dln.UniqueProductID = p.Cod_Auto WHERE dcb.Tipo_Doc = 23 AND dcb.Cod_Cliente = @SupplierCode AND dcb.Emitir = 1 AND dcb.InvoiceStatus <> 'A' AND p.Activo = 1 AND dln.Cod_prod = @ProductCode"
                    ' The WHERE conditions on dcb and p discard any row where either LEFT OUTER
                    ' JOIN found no match. A line is offered only if it has a header of type 23
                    ' with Emitir 1 and InvoiceStatus other than 'A', and an active product.
                    Dim pc As String = Vd1.SelectedValue.ToString
                    ' The supplier code is read from Cod_ClienteTextBox, trimmed, and sent as
                    ' VarChar(10).
                    Dim sc As String = Cod_ClienteTextBox.Text.Trim
                    Parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), pc)
                    Parameters.Add(New SqlParameter("@SupplierCode", SqlDbType.VarChar, 10), sc)
                    ' For VD the search also matches the first box and the second product. VT adds
                    ' the second box and the third product below. The values come from Cx1, Vd2,
                    ' Cx2 and Vd3.
                    If {"VD", "VT"}.Contains(TProd) Then
                        SQL &= " AND dln.CaixaDp = @ProductBox1 AND dln.Cod_Prod_Dp = @ProductCode2"
                        ' For VD and VT, the selections in Cx1 and Vd2 supply the extra filters,
                        ' so earlier codes are suggested only for the same build-up.
                        Dim pb1 As String = Cx1.SelectedValue.ToString
                        Dim pc2 As String = Vd2.SelectedValue.ToString
                        Parameters.Add(New SqlParameter("@ProductBox1", SqlDbType.VarChar, 30), pb1)
                        Parameters.Add(New SqlParameter("@ProductCode2", SqlDbType.VarChar, 30), pc2)
                    End If
                    If TProd = "VT" Then
                        SQL &= " AND dln.CaixaTrp = @ProductBox2 AND dln.Cod_Prod_Trp = @ProductCode3"
                        ' VT also narrows the search by the second box and the third glass.
                        Dim pb2 As String = Cx2.SelectedValue.ToString
                        Dim pc3 As String = Vd3.SelectedValue.ToString
                        Parameters.Add(New SqlParameter("@ProductBox2", SqlDbType.VarChar, 30), pb2)
                        Parameters.Add(New SqlParameter("@ProductCode3", SqlDbType.VarChar, 30), pc3)
                    End If
                    ' The newest matching line comes first, so TOP 1 returns the code used most
                    ' recently.
                    SQL &= " ORDER BY dln.Codigo_Auto DESC"
                    Okay = False
                    ' ExecuteScalar reports failure through Okay. ReadID stays Nothing when no row
                    ' matches, and then the default answer is empty.
                    ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                    ' A query failure returns before the InputBox appears. uniqueProductID stays 0
                    ' and uniqueProductCode stays Nothing, as cleared above.
                    If Okay = False Then
                        _modelContext.LogException(_modelContext.LastException)
                        MessageBox.Show("Erro ao verificar Existência Prévia de Código de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                    ' Nothing or a blank code leaves DefaultProductCodeVal empty, so the InputBox
                    ' opens with no suggestion.
                    If Not IsNothing(ReadID) AndAlso ReadID.ToString.Trim.Length > 0 Then
                        ' Drop the first three characters, the "AU-" prefix, because the user
                        ' types the code without it. For example, "AU-X12" is offered as "X12".
                        DefaultProductCodeVal = ReadID.ToString.Trim.Substring(3)
                    End If
                    ' The prompt shows the AU- prefix only as a pattern. The user types just the
                    ' part after it.
                    Dim U As String = InputBox("Código de Artigo (AU-**********)?", Application.ProductName, DefaultProductCodeVal)
                    ' InputBox also returns an empty string on Cancel, so cancelling is treated
                    ' the same as giving no code.
                    If U.Trim.Length = 0 Then
                        ' A cancelled or empty entry ends here, with no article chosen and the
                        ' labels still empty.
                        MessageBox.Show("Sem Código Atribuído!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    Else
                        ' 27 characters plus the three-character "AU-" prefix gives 30, the
                        ' VarChar size of the code parameters used in the lookups below. For
                        ' example, a 27-character entry becomes a 30-character code, while a
                        ' 28-character entry stops here.
                        If U.Trim.Length > 27 Then
                            MessageBox.Show("Código Demasiado Extenso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return
                        Else
                            ' The prefix is rejected in any letter case because it is always added
                            ' later. Without this check, "au-X1" would be stored as "AU-AU-X1".
                            If U.Trim.StartsWith("AU-", True, CultureInfo.CurrentCulture) Then
                                MessageBox.Show("Não é Necessário Adicionar o Prefixo <AU->!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return
                            Else
                                ' Only the dot, the hyphen, the digits and the unaccented ASCII
                                ' letters are allowed. Each allowed character of U is copied, so
                                ' the copy differs from U as soon as one character is dropped.
                                Dim A As String = ".-0123456789abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
                                ' ReadUserString collects the allowed characters of U, in order.
                                Dim ReadUserString As String = String.Empty
                                ' The inner loop stops at the first match, so each allowed
                                ' character is copied once. For example, "AB_12" copies to "AB12",
                                ' which differs from U, so the underscore makes the code fail.
                                For Each C1 As Char In U.ToCharArray
                                    For Each C2 As Char In A.ToCharArray
                                        If C1.Equals(C2) Then
                                            ReadUserString &= C1.ToString
                                            Exit For
                                        End If
                                    Next
                                Next
                                ' U is compared untrimmed. Leading or trailing spaces passed the
                                ' Trim-based checks above, but they make the code fail here
                                ' because space is not in the allowed set.
                                If Not U.Equals(ReadUserString) Then
                                    ' Nothing is stripped or corrected automatically. The code has
                                    ' to be typed again in a new save.
                                    MessageBox.Show("O Código Contém Caracteres Não Permitidos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Return
                                Else
                                    ' Uppercase only after the character check. For example,
                                    ' "ab-1" becomes "AU-AB-1".
                                    U = "AU-" & U.ToUpper
                                    ' Both sides start at 0. A side whose text fails any of the
                                    ' tests below keeps that 0.
                                    Dim iHeight As Integer = 0
                                    Dim iWidth As Integer = 0
                                    ' Each side is used only when its text is numeric, not "0",
                                    ' and passes the rounding comparison. Otherwise the side stays
                                    ' 0, and that 0 goes into the lookups and into a new article.
                                    If AlturaTextBox.Text.Trim.Length > 0 AndAlso IsNumeric(AlturaTextBox.Text.Trim) AndAlso AlturaTextBox.Text.Trim <> "0" AndAlso Convert.ToInt32(Decimal.Round(CDec(AlturaTextBox.Text.Trim), 0)) = CType(AlturaTextBox.Text.Trim, Integer) Then
                                        ' For example, "1200" passes every test and gives 1200.
                                        ' "0", an empty box and "abc" all leave iHeight at 0.
                                        iHeight = CType(AlturaTextBox.Text.Trim, Integer)
                                    End If
                                    If LarguraTextBox.Text.Trim.Length > 0 AndAlso IsNumeric(LarguraTextBox.Text.Trim) AndAlso LarguraTextBox.Text.Trim <> "0" AndAlso Convert.ToInt32(Decimal.Round(CDec(LarguraTextBox.Text.Trim), 0)) = CType(LarguraTextBox.Text.Trim, Integer) Then
                                        ' The width goes through the same tests as the height, and
                                        ' a failure leaves it at 0 in the same way.
                                        iWidth = CType(LarguraTextBox.Text.Trim, Integer)
                                    End If
                                    ' Swap the sides so that width is the larger, as with stock
                                    ' sheets. For example, height 2000 and width 600 become height
                                    ' 600 and width 2000.
                                    If iHeight > iWidth Then
                                        Dim oldHeight As Integer = iHeight
                                        Dim oldWidth As Integer = iWidth
                                        iHeight = oldWidth
                                        iWidth = oldHeight
                                    End If
                                    ' The reset discards the values left by the supplier lookup
                                    ' before the article lookups start.
                                    SQL = String.Empty
                                    Parameters = Nothing
                                    ReadID = Nothing
                                    Okay = False
                                    ' Count the articles with this code and these sizes in either
                                    ' orientation. Zero leads to the code-only lookup. One is
                                    ' reused. More than one is refused because the code cannot
                                    ' tell which one to use.
                                    SQL = "SELECT COUNT(*) FROM Produtos WHERE Codigo = @ProductCode AND ((Med_Y = @Height AND Med_X = @Width) OR (Med_Y = @Width AND Med_X = @Height))"
                                    Parameters = New Dictionary(Of SqlParameter, Object)
                                    ' The final code U, with its AU- prefix and uppercase letters,
                                    ' is the value every article lookup below matches against
                                    ' Codigo.
                                    Parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), U)
                                    ' The sizes are sent as Float parameters. @Height and @Width
                                    ' each appear twice in the query, once for each orientation.
                                    Parameters.Add(New SqlParameter("@Height", SqlDbType.Float), iHeight)
                                    Parameters.Add(New SqlParameter("@Width", SqlDbType.Float), iWidth)
                                    Okay = False
                                    ' Okay is reset to False before each call, so only this call's
                                    ' success is tested.
                                    ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                    If Okay = False Then
                                        _modelContext.LogException(_modelContext.LastException)
                                        MessageBox.Show("Erro ao verificar Existência de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Return
                                    Else
                                        ' COUNT(*) yields a number, so any other result stops the
                                        ' flow before a choice is made.
                                        If Not IsNumeric(ReadID) Then
                                            MessageBox.Show("Erro ao verificar Existência de Produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Return
                                        Else
                                            ' ReadID is an Object, so comparisons such as ReadID <
                                            ' 0 are resolved at run time on its numeric value.
                                            If ReadID < 0 Then
                                                MessageBox.Show("Erro ao verificar Existência de Produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                Return
                                            Else
                                                ' More than one exact match stops the save without a
                                                ' choice. At this point uniqueProductID is still 0.
                                                If ReadID > 1 Then
                                                    MessageBox.Show("Erro: Existe mais que um Artigo com as mesmas características!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                    Return
                                                Else
                                                    ' PCache ends up holding the article for the line:
                                                    ' the exact match, a new article, or a clone with
                                                    ' new sizes.
                                                    Dim PCache As ProdutosTable = Nothing
                                                    ' An exact match is loaded and reused as it is. It
                                                    ' is not saved again, so its barcode and other data
                                                    ' stay unchanged.
                                                    If ReadID = 1 Then
                                                        ' The count just read was 1, so this query returns
                                                        ' that article's Cod_Auto, and no ORDER BY is needed
                                                        ' to pick it.
                                                        SQL = "SELECT TOP 1 Cod_Auto As ID FROM Produtos WHERE Codigo = @ProductCode AND ((Med_Y = @Height AND Med_X = @Width) OR (Med_Y = @Width AND Med_X = @Height))"
                                                        Parameters = New Dictionary(Of SqlParameter, Object)
                                                        Parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), U)
                                                        Parameters.Add(New SqlParameter("@Height", SqlDbType.Float), iHeight)
                                                        Parameters.Add(New SqlParameter("@Width", SqlDbType.Float), iWidth)
                                                        Okay = False
                                                        ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                                        If Okay = False Then
                                                            _modelContext.LogException(_modelContext.LastException)
                                                            MessageBox.Show("Erro ao verificar ID de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                            Return
                                                        Else
                                                            If Not IsNumeric(ReadID) Then
                                                                MessageBox.Show("Erro ao verificar ID de Produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                Return
                                                            Else
                                                                ' Only a positive ID is accepted. Zero or a negative
                                                                ' value stops the flow.
                                                                If ReadID <= 0 Then
                                                                    MessageBox.Show("Erro ao verificar ID de Produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                    Return
                                                                Else
                                                                    ' The ProdutosTable is built from the ID and filled
                                                                    ' by Refresh. Its fields are not read unless Refresh
                                                                    ' succeeds.
                                                                    PCache = New ProdutosTable(_modelContext, ReadID, Nothing)
                                                                    If Not PCache.Refresh Then
                                                                        _modelContext.LogException(_modelContext.LastException)
                                                                        MessageBox.Show("Erro ao Obter Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                        Return
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    Else
                                                        ' No article has these sizes, so check whether the
                                                        ' code exists with other sizes. Zero creates a new
                                                        ' article from scratch. More than zero clones the
                                                        ' newest record with the new sizes.
                                                        SQL = "SELECT COUNT(*) FROM Produtos WHERE Codigo = @ProductCode"
                                                        ' This count ignores sizes, so every record with
                                                        ' code U counts, whatever its sizes.
                                                        Parameters = New Dictionary(Of SqlParameter, Object)
                                                        Parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), U)
                                                        Okay = False
                                                        ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                                        If Okay = False Then
                                                            _modelContext.LogException(_modelContext.LastException)
                                                            MessageBox.Show("Erro ao verificar Existência de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                            Return
                                                        Else
                                                            If Not IsNumeric(ReadID) Then
                                                                MessageBox.Show("Erro ao verificar Existência de Produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                Return
                                                            Else
                                                                If ReadID < 0 Then
                                                                    MessageBox.Show("Erro ao verificar Existência de Produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                    Return
                                                                Else
                                                                    ' ReadID equal to 0 means code U is new. The user
                                                                    ' must confirm before anything is created.
                                                                    If ReadID = 0 Then
                                                                        ' The message shows height first. For example, it
                                                                        ' shows "(600x2000)" after the swap that put the
                                                                        ' larger side in the width.
                                                                        If MessageBox.Show("Código Inexistente." & vbCrLf & "Confirma a Criação de Artigo Único [" & U & "] com as medidas (" & iHeight & "x" & iWidth & ")?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                                                                            Return
                                                                        Else
                                                                            ' A new one-off article starts from Init and gets
                                                                            ' the fixed values below. The code doubles as the
                                                                            ' description, the larger side goes to Med_X, and
                                                                            ' the weight is taken as text from Peso_UnitTextBox.
                                                                            PCache = New ProdutosTable(_modelContext, Nothing, Nothing)
                                                                            ' Init runs before the assignments, so every field
                                                                            ' set below overrides whatever Init left in it.
                                                                            PCache.Init()
                                                                            ' Codigo and Descricao both take U, for example
                                                                            ' "AU-AB-1".
                                                                            PCache.Codigo = U
                                                                            PCache.Descricao = U
                                                                            ' The category, the warehouse "Armazém Peças", Tipo
                                                                            ' "P", TpPeca True and Move_Stock True are fixed for
                                                                            ' every article created this way.
                                                                            PCache.Categoria = "Peças"
                                                                            PCache.Tipo_Prod_1 = False
                                                                            PCache.Tipo_Prod_2 = False
                                                                            PCache.Tipo_Prod_3 = False
                                                                            PCache.Tipo_Prod_4 = False
                                                                            PCache.Tipo_Prod_5 = False
                                                                            PCache.Tipo_Prod_6 = False
                                                                            ' The weight is taken from the unit weight text as
                                                                            ' typed, without Val and without a comma
                                                                            ' replacement.
                                                                            PCache.Peso = Peso_UnitTextBox.Text
                                                                            PCache.Cor = "Incolor"
                                                                            PCache.Espessura = 0
                                                                            PCache.Recorte_X1 = 0
                                                                            PCache.Recorte_Y1 = 0
                                                                            PCache.Recorte_X2 = 0
                                                                            PCache.Recorte_Y2 = 0
                                                                            PCache.Distancia_Min = 0
                                                                            PCache.Molatura = 0
                                                                            PCache.Transv_X = 0
                                                                            PCache.Transv_Y = 0
                                                                            PCache.Desperdicio_X = 0
                                                                            PCache.Desperdicio_Y = 0
                                                                            PCache.Rec_Aut_Form = 0
                                                                            PCache.Ang_Rec_Aut = 0
                                                                            PCache.Armazem = "Armazém Peças"
                                                                            PCache.Cavalete = Nothing
                                                                            ' Med_X takes iWidth and Med_Y takes iHeight. After
                                                                            ' the swap above, Med_X holds the larger side, the
                                                                            ' same rule as for stock sheets.
                                                                            PCache.Med_X = iWidth
                                                                            PCache.Med_Y = iHeight
                                                                            PCache.Transv_XY = Nothing
                                                                            PCache.Desperdicio = False
                                                                            PCache.Notas = Nothing
                                                                            PCache.UM_Compra = 4
                                                                            PCache.UM_Venda = 4
                                                                            PCache.ModoCalculo = 2
                                                                            PCache.IVA = "NOR"
                                                                            PCache.Fornecedor = Nothing
                                                                            PCache.Ref_Forn = Nothing
                                                                            PCache.Pelicula = 0
                                                                            PCache.Espessura2 = 0
                                                                            PCache.Camara = 0
                                                                            PCache.Pelicula2 = 0
                                                                            PCache.Espessura3 = 0
                                                                            PCache.Existencias = 0
                                                                            PCache.Existen_Dispon = 0
                                                                            PCache.Existen_Encom = 0
                                                                            PCache.Existen_Min = 0
                                                                            ' CBarras stays Nothing until the second save fills
                                                                            ' it from the new EntityId.
                                                                            PCache.CBarras = Nothing
                                                                            PCache.Modificado = Nothing
                                                                            PCache.TpPeca = True
                                                                            PCache.GrupoContab = 0
                                                                            PCache.Move_Stock = True
                                                                            PCache.Prioritario = 0
                                                                            PCache.Tipo = "P"
                                                                            PCache.Quant_Etiq_Print = 0
                                                                            PCache.TpTemperado = False
                                                                            PCache.TipoProd = "Produto"
                                                                            PCache.Cons_Silica = 0
                                                                            ' Activo True lets the supplier lookup above find
                                                                            ' lines that use this article, since that query
                                                                            ' requires p.Activo = 1.
                                                                            PCache.Activo = True
                                                                            PCache.Lixo = Nothing
                                                                            PCache.CxButylKgM = 0
                                                                            PCache.CxMontagemKgM = 0
                                                                            PCache.CxSilicaKgM = 0
                                                                            PCache.DesperdicioRetCh_X = 0
                                                                            PCache.DesperdicioRetCh_Y = 0
                                                                        End If
                                                                    Else
                                                                        ' A count above 0 means code U exists, but only with
                                                                        ' other sizes. Confirming adds a new record for the
                                                                        ' new sizes and leaves the existing records
                                                                        ' untouched.
                                                                        If MessageBox.Show("Código Existente." & vbCrLf & "Confirma a Criação das novas medidas (" & iHeight & "x" & iWidth & ") para o Artigo Único [" & U & "]?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                                                                            Return
                                                                        Else
                                                                            ' Sorting newest first makes the clone copy the
                                                                            ' latest record when the code has several sizes.
                                                                            SQL = "SELECT TOP 1 Cod_Auto As ID FROM Produtos WHERE Codigo = @ProductCode ORDER BY Cod_Auto DESC"
                                                                            Parameters = New Dictionary(Of SqlParameter, Object)
                                                                            Parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), U)
                                                                            Okay = False
                                                                            ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                                                            If Okay = False Then
                                                                                _modelContext.LogException(_modelContext.LastException)
                                                                                MessageBox.Show("Erro ao verificar ID de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                Return
                                                                            Else
                                                                                If Not IsNumeric(ReadID) Then
                                                                                    MessageBox.Show("Erro ao verificar ID de Produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                    Return
                                                                                Else
                                                                                    If ReadID <= 0 Then
                                                                                        MessageBox.Show("Erro ao verificar ID de Produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                        Return
                                                                                    Else
                                                                                        ' The newest record for code U is loaded so that it
                                                                                        ' can be cloned.
                                                                                        PCache = New ProdutosTable(_modelContext, ReadID, Nothing)
                                                                                        If Not PCache.Refresh Then
                                                                                            _modelContext.LogException(_modelContext.LastException)
                                                                                            MessageBox.Show("Erro ao Obter Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                            Return
                                                                                        Else
                                                                                            ' CloneAsNew keeps every field of the existing
                                                                                            ' article. Only the weight and the two sizes change,
                                                                                            ' and the clone is inserted as a new record.
                                                                                            PCache = PCache.CloneAsNew()
                                                                                            PCache.Peso = Peso_UnitTextBox.Text
                                                                                            PCache.Med_X = iWidth
                                                                                            PCache.Med_Y = iHeight
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                    ' A new article and a cloned article both reach this
                                                                    ' save. The exact-match case does not, so an
                                                                    ' existing article is never rewritten here.
                                                                    If PCache.Save(Nothing) = False Then
                                                                        _modelContext.LogException(_modelContext.LastException)
                                                                        MessageBox.Show("Erro ao Criar Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                        Return
                                                                    Else
                                                                        ' The first save fills EntityId. The barcode then
                                                                        ' takes the same form as for a stock sheet. For
                                                                        ' example, ID 870 with code "AU-AB-1" gives
                                                                        ' "*870-AU-AB-1*".
                                                                        PCache.CBarras = "*" & PCache.EntityId & "-" & PCache.Codigo & "*"
                                                                        ' Only CBarras is written. If this save fails, the
                                                                        ' article stays stored, and the flow stops before
                                                                        ' uniqueProductID is set.
                                                                        If Not PCache.Save(New String() {"CBarras"}) Then
                                                                            _modelContext.LogException(_modelContext.LastException)
                                                                            MessageBox.Show("Erro ao Actualizar Código de Barras de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                            Return
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                    ' Every path that reaches this point should have set
                                                    ' PCache. This guard stops the save if none did.
                                                    If IsNothing(PCache) Then
                                                        MessageBox.Show("Erro: Sem Artigo Único Detectado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                        Return
                                                    Else
                                                        ' Without an EntityId there is no record ID for the
                                                        ' line to refer to, so the flow stops.
                                                        If IsNothing(PCache.EntityId) Then
                                                            MessageBox.Show("Erro: Sem ID de Artigo Único Detectado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                            Return
                                                        Else
                                                            ' From here on, uniqueProductID and
                                                            ' uniqueProductCode hold the chosen article. A later
                                                            ' Return in this block leaves them set while the
                                                            ' labels stay empty.
                                                            Me.uniqueProductID = CType(PCache.EntityId, Long)
                                                            ' PCache.Codigo is the code as held on the article
                                                            ' record.
                                                            Me.uniqueProductCode = PCache.Codigo
                                                            Dim ULn As DocumentoLnTable = Nothing
                                                            ' Look for the last document line that used this
                                                            ' article, first by its ID. The newest line is
                                                            ' picked by Codigo_Auto.
                                                            SQL = "SELECT COUNT(*) As Cnt FROM Documento_Ln WHERE UniqueProductID = @UniqueProductID"
                                                            Parameters = New Dictionary(Of SqlParameter, Object)
                                                            ' The ID is sent as BigInt, matching the Long held
                                                            ' in uniqueProductID.
                                                            Parameters.Add(New SqlParameter("@UniqueProductID", SqlDbType.BigInt), uniqueProductID)
                                                            Okay = False
                                                            ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                                            If Okay = False Then
                                                                _modelContext.LogException(_modelContext.LastException)
                                                                MessageBox.Show("Erro ao verificar existência de Linha de Último Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                Return
                                                            Else
                                                                If Not IsNumeric(ReadID) Then
                                                                    MessageBox.Show("Erro ao verificar existência de Linha de Último Documento #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                    Return
                                                                Else
                                                                    If ReadID < 0 Then
                                                                        MessageBox.Show("Erro ao verificar existência de Linha de Último Documento #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                        Return
                                                                    Else
                                                                        ' A count above zero leads to the newest such line,
                                                                        ' picked by Codigo_Auto.
                                                                        If ReadID > 0 Then
                                                                            SQL = "SELECT TOP 1 Codigo_Auto As ID FROM Documento_Ln WHERE UniqueProductID = @UniqueProductID ORDER BY Codigo_Auto DESC"
                                                                            Parameters = New Dictionary(Of SqlParameter, Object)
                                                                            Parameters.Add(New SqlParameter("@UniqueProductID", SqlDbType.BigInt), uniqueProductID)
                                                                            Okay = False
                                                                            ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                                                            If Okay = False Then
                                                                                _modelContext.LogException(_modelContext.LastException)
                                                                                MessageBox.Show("Erro ao obter ID de Linha de Último Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                Return
                                                                            Else
                                                                                If Not IsNumeric(ReadID) Then
                                                                                    MessageBox.Show("Erro ao obter ID de Linha de Último Documento #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                    Return
                                                                                Else
                                                                                    If ReadID <= 0 Then
                                                                                        MessageBox.Show("Erro ao obter ID de Linha de Último Documento #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                        Return
                                                                                    Else
                                                                                        ' The earlier line is loaded in full, so its product
                                                                                        ' type and settings can be copied below.
                                                                                        ULn = New DocumentoLnTable(_modelContext, ReadID, Nothing)
                                                                                        If Not ULn.Refresh Then
                                                                                            _modelContext.LogException(_modelContext.LastException)
                                                                                            MessageBox.Show("Erro ao Obter Linha de Último Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                            Return
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        Else
                                                                            ' No line was found by ID, so try the code. This
                                                                            ' covers lines that hold UniqueProductCode but not
                                                                            ' this ID.
                                                                            SQL = "SELECT COUNT(*) As Cnt FROM Documento_Ln WHERE UniqueProductCode = @UniqueProductCode"
                                                                            Parameters = New Dictionary(Of SqlParameter, Object)
                                                                            ' U is the typed code with its prefix. It is
                                                                            ' compared with the UniqueProductCode stored on
                                                                            ' earlier lines.
                                                                            Parameters.Add(New SqlParameter("@UniqueProductCode", SqlDbType.VarChar, 30), U)
                                                                            Okay = False
                                                                            ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                                                            If Okay = False Then
                                                                                _modelContext.LogException(_modelContext.LastException)
                                                                                MessageBox.Show("Erro ao existência de Linha de Último Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                Return
                                                                            Else
                                                                                If Not IsNumeric(ReadID) Then
                                                                                    MessageBox.Show("Erro ao existência de Linha de Último Documento #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                    Return
                                                                                Else
                                                                                    If ReadID < 0 Then
                                                                                        MessageBox.Show("Erro ao existência de Linha de Último Documento #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                        Return
                                                                                    Else
                                                                                        ' When neither search finds a line, ULn stays
                                                                                        ' Nothing and the import below is skipped. The
                                                                                        ' article is still written to the labels and the
                                                                                        ' save goes on.
                                                                                        If ReadID > 0 Then
                                                                                            SQL = "SELECT TOP 1 Codigo_Auto As ID FROM Documento_Ln WHERE UniqueProductCode = @UniqueProductCode ORDER BY Codigo_Auto DESC"
                                                                                            Parameters = New Dictionary(Of SqlParameter, Object)
                                                                                            Parameters.Add(New SqlParameter("@UniqueProductCode", SqlDbType.VarChar, 30), U)
                                                                                            Okay = False
                                                                                            ReadID = _modelContext.ExecuteScalar(SQL, Parameters, Okay)
                                                                                            If Okay = False Then
                                                                                                _modelContext.LogException(_modelContext.LastException)
                                                                                                MessageBox.Show("Erro ao obter ID de Linha de Último Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                Return
                                                                                            Else
                                                                                                If Not IsNumeric(ReadID) Then
                                                                                                    MessageBox.Show("Erro ao obter ID de Linha de Último Documento #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                    Return
                                                                                                Else
                                                                                                    If ReadID <= 0 Then
                                                                                                        MessageBox.Show("Erro ao obter ID de Linha de Último Documento #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                        Return
                                                                                                    Else
                                                                                                        ULn = New DocumentoLnTable(_modelContext, ReadID, Nothing)
                                                                                                        If Not ULn.Refresh Then
                                                                                                            _modelContext.LogException(_modelContext.LastException)
                                                                                                            MessageBox.Show("Erro ao Obter Linha de Último Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                            Return
                                                                                                        End If
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                            ' When the article has been used before, the earlier
                                                            ' line's settings are copied into the form. Its
                                                            ' product type must equal the one selected now, or
                                                            ' the save stops.
                                                            If Not IsNothing(ULn) Then
                                                                ' The message comes before the type checks, so the
                                                                ' user is told the article will be imported even
                                                                ' when the save stops just after.
                                                                MessageBox.Show("O Artigo já foi usado e será importado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                If IsNothing(ULn.TpProd) Then
                                                                    MessageBox.Show("Não foi possível obter o Tipo de Produto da Linha de Último Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                    Return
                                                                Else
                                                                    ' For example, an earlier VT line cannot be imported
                                                                    ' into a line typed VD. The save stops, and the form
                                                                    ' is not cleared.
                                                                    If ULn.TpProd <> TProd Then
                                                                        MessageBox.Show("O Tipo de Produto da Linha de Último Documento é diferente do seleciionado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                        Return
                                                                    Else
                                                                        ' Untick the sheet option so the re-entered click
                                                                        ' does not search for or create a stock sheet for
                                                                        ' this article.
                                                                        Me.VChapaCheckBox.Checked = False
                                                                        ' Clear all five fields first. A VD import then
                                                                        ' leaves the third-glass and second-box fields
                                                                        ' empty.
                                                                        Me.Vd1.Text = String.Empty
                                                                        Me.Cx1.Text = String.Empty
                                                                        Me.Vd2.Text = String.Empty
                                                                        Me.Cx2.Text = String.Empty
                                                                        Me.Vd3.Text = String.Empty
                                                                        ' For VD and VT, this block fills the first glass,
                                                                        ' the first box and the second glass. For VT, the
                                                                        ' block further down then adds the rest.
                                                                        If ULn.TpProd = "VD" Or ULn.TpProd = "VT" Then
                                                                            ' VDescricaoProd decides whether the fields show
                                                                            ' product descriptions or raw codes. In description
                                                                            ' mode, each linked product must load with an
                                                                            ' EntityId, or the import stops.
                                                                            If My.Settings.VDescricaoProd Then
                                                                                ' Each linked product is fetched through ULn and
                                                                                ' must come back with an EntityId. The first missing
                                                                                ' one stops the import, with the five fields already
                                                                                ' cleared.
                                                                                Dim Pr1 As ProdutosTable = ULn.GetProduto(True, True)
                                                                                If IsNothing(Pr1) Then
                                                                                    MessageBox.Show("Erro ao obter Produto 1 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                    Return
                                                                                Else
                                                                                    If IsNothing(Pr1.EntityId) Then
                                                                                        MessageBox.Show("Erro ao obter Produto 1 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                        Return
                                                                                    Else
                                                                                        ' The box is fetched through GetProdutoCaixaDp,
                                                                                        ' which takes no arguments, unlike the glass
                                                                                        ' lookups.
                                                                                        Dim Pr2 As ProdutosTable = ULn.GetProdutoCaixaDp
                                                                                        If IsNothing(Pr2) Then
                                                                                            MessageBox.Show("Erro ao obter Caixa 1 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                            Return
                                                                                        Else
                                                                                            If IsNothing(Pr2.EntityId) Then
                                                                                                MessageBox.Show("Erro ao obter Caixa 1 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                Return
                                                                                            Else
                                                                                                Dim Pr3 As ProdutosTable = ULn.GetProduto2(True, True)
                                                                                                If IsNothing(Pr3) Then
                                                                                                    MessageBox.Show("Erro ao obter Produto 2 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                    Return
                                                                                                Else
                                                                                                    If IsNothing(Pr3.EntityId) Then
                                                                                                        MessageBox.Show("Erro ao obter Produto 2 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                        Return
                                                                                                    Else
                                                                                                        ' The three fields are written only after all three
                                                                                                        ' products have loaded. A failure part-way therefore
                                                                                                        ' leaves them all empty rather than partly filled.
                                                                                                        Me.Vd1.Text = If(IsNothing(Pr1.Descricao), String.Empty, Pr1.Descricao)
                                                                                                        Me.Cx1.Text = If(IsNothing(Pr2.Descricao), String.Empty, Pr2.Descricao)
                                                                                                        Me.Vd2.Text = If(IsNothing(Pr3.Descricao), String.Empty, Pr3.Descricao)
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            Else
                                                                                ' Without description mode, the stored codes are
                                                                                ' copied straight from the earlier line, and Nothing
                                                                                ' becomes an empty string.
                                                                                Me.Vd1.Text = If(IsNothing(ULn.Cod_Prod), String.Empty, ULn.Cod_Prod)
                                                                                Me.Cx1.Text = If(IsNothing(ULn.CaixaDp), String.Empty, ULn.CaixaDp)
                                                                                Me.Vd2.Text = If(IsNothing(ULn.Cod_Prod_Dp), String.Empty, ULn.Cod_Prod_Dp)
                                                                            End If
                                                                        Else
                                                                            ' Product types other than VD and VT use only the
                                                                            ' first glass field.
                                                                            If My.Settings.VDescricaoProd Then
                                                                                Dim Pr0 As ProdutosTable = ULn.GetProduto(True, True)
                                                                                ' OrElse stops before EntityId is read when Pr0 is
                                                                                ' Nothing.
                                                                                If IsNothing(Pr0) OrElse IsNothing(Pr0.EntityId) Then
                                                                                    MessageBox.Show("Erro ao obter Produto 1 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                    Return
                                                                                End If
                                                                                Me.Vd1.Text = If(IsNothing(Pr0.Descricao), String.Empty, Pr0.Descricao)
                                                                            Else
                                                                                Me.Vd1.Text = If(IsNothing(ULn.Cod_Prod), String.Empty, ULn.Cod_Prod)
                                                                            End If
                                                                        End If
                                                                        ' This block runs after the VD/VT block, so a VT
                                                                        ' import fills all five fields: three glasses and
                                                                        ' two boxes.
                                                                        If ULn.TpProd = "VT" Then
                                                                            If My.Settings.VDescricaoProd Then
                                                                                Dim Pr4 As ProdutosTable = ULn.GetProdutoCaixaTrp
                                                                                If IsNothing(Pr4) Then
                                                                                    MessageBox.Show("Erro ao obter Caixa 2 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                    Return
                                                                                Else
                                                                                    If IsNothing(Pr4.EntityId) Then
                                                                                        MessageBox.Show("Erro ao obter Caixa 2 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                        Return
                                                                                    Else
                                                                                        Dim Pr5 As ProdutosTable = ULn.GetProduto3(True, True)
                                                                                        If IsNothing(Pr5) Then
                                                                                            MessageBox.Show("Erro ao obter Produto 3 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                            Return
                                                                                        Else
                                                                                            If IsNothing(Pr5.EntityId) Then
                                                                                                MessageBox.Show("Erro ao obter Produto 3 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                Return
                                                                                            Else
                                                                                                ' Both fields are written only after the second box
                                                                                                ' and the third glass have loaded.
                                                                                                Me.Cx2.Text = If(IsNothing(Pr4.Descricao), String.Empty, Pr4.Descricao)
                                                                                                Me.Vd3.Text = If(IsNothing(Pr5.Descricao), String.Empty, Pr5.Descricao)
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            Else
                                                                                ' Raw codes are used here, as in the VD/VT branch,
                                                                                ' when description mode is off.
                                                                                Me.Cx2.Text = If(IsNothing(ULn.CaixaTrp), String.Empty, ULn.CaixaTrp)
                                                                                Me.Vd3.Text = If(IsNothing(ULn.Cod_Prod_Trp), String.Empty, ULn.Cod_Prod_Trp)
                                                                            End If
                                                                        End If
                                                                        ' Null fields fall back to False, 0 or empty. A
                                                                        ' stored value outside a NumericUpDown's
                                                                        ' Minimum..Maximum raises
                                                                        ' ArgumentOutOfRangeException when it is assigned.
                                                                        DecaladoCheckBox.Checked = If(IsNothing(ULn.Decalado), False, ULn.Decalado)
                                                                        ' The description is cleared, not copied, so the
                                                                        ' imported line starts with an empty
                                                                        ' DescricaoTextBox1.
                                                                        DescricaoTextBox1.Text = String.Empty
                                                                        ' The counts and sizes come from the earlier line.
                                                                        ' For example, a stored ArestaMM of 4 sets the first
                                                                        ' edge to 4, and Nothing sets 0.
                                                                        NArestasLargNumericUpDown.Value = If(IsNothing(ULn.NArestasLarg), 0, ULn.NArestasLarg)
                                                                        NArestasAltNumericUpDown.Value = If(IsNothing(ULn.NArestasAlt), 0, ULn.NArestasAlt)
                                                                        ArestaMMNumericUpDown.Value = If(IsNothing(ULn.ArestaMM), 0, ULn.ArestaMM)
                                                                        ArestaMM_2NumericUpDown.Value = If(IsNothing(ULn.ArestaMM_2), 0, ULn.ArestaMM_2)
                                                                        ArestaMM_3NumericUpDown.Value = If(IsNothing(ULn.ArestaMM_3), 0, ULn.ArestaMM_3)
                                                                        ' A ChMdCalc of Nothing unticks the box.
                                                                        Me.ChMdCalcCheckBox.Checked = If(IsNothing(ULn.ChMdCalc), False, ULn.ChMdCalc)
                                                                        ' If the earlier line has no MdCalc, the combo is
                                                                        ' left empty, and the nested save then stops at the
                                                                        ' calculation-method check.
                                                                        Me.MdCalcComboBox.Text = If(IsNothing(ULn.MdCalc), String.Empty, ULn.MdCalc)
                                                                        ' The optimisation sizes are copied only for lines
                                                                        ' with Decalado set.
                                                                        If DecaladoCheckBox.Checked Then
                                                                            ' Without Decalado, the optimisation fields keep
                                                                            ' whatever the form held before the import.
                                                                            LargOpti_1TextBox.Text = If(IsNothing(ULn.LargOpti_1), String.Empty, ULn.LargOpti_1)
                                                                            AltOpti_1TextBox.Text = If(IsNothing(ULn.AltOpti_1), String.Empty, ULn.AltOpti_1)
                                                                            LargOpti_2TextBox.Text = If(IsNothing(ULn.LargOpti_2), String.Empty, ULn.LargOpti_2)
                                                                            AltOpti_2TextBox.Text = If(IsNothing(ULn.AltOpti_2), String.Empty, ULn.AltOpti_2)
                                                                            LargOpti_3TextBox.Text = If(IsNothing(ULn.LargOpti_3), String.Empty, ULn.LargOpti_3)
                                                                            AltOpti_3TextBox.Text = If(IsNothing(ULn.AltOpti_3), String.Empty, ULn.AltOpti_3)
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                            ' Fill the labels before the nested click. An empty
                                                            ' LblUniqueProductCode on re-entry would start the
                                                            ' unique-article questions again, and they would
                                                            ' repeat each time.
                                                            Me.LblUniqueProductCode.Text = Me.uniqueProductCode
                                                            ' The Long ID is converted to text for the label.
                                                            Me.LblUniqueProductID.Text = Me.uniqueProductID
                                                            ' Let the controls changed above process their
                                                            ' pending messages before the handler runs again.
                                                            Application.DoEvents()
                                                            ' This re-enters this handler and runs all the
                                                            ' validations again. The form now holds the imported
                                                            ' line's values, the chosen article ID and
                                                            ' VChapaCheckBox unticked.
                                                            ToolStripButton4.PerformClick()
                                                            ' When the nested click returns, this outer call
                                                            ' ends here. The rest of this method runs only
                                                            ' inside the nested call, so each button press
                                                            ' writes the line at most once.
                                                            Return
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Answering No unticks the unique-article option and drops this save.
                    ChkUniqueProduct.Checked = False
                    ' Returning here leaves uniqueProductID at 0 and uniqueProductCode at Nothing,
                    ' as cleared above.
                    Return
                End If
            End If
        End If

        ' The dot is turned into a comma before Int, which truncates. In a culture that uses the
        ' comma as decimal separator, "2.7" and "2,7" both give 2.
        QuantProduzirTextBox.Text = Int(QuantidadeTextBox.Text.Replace(".", ","))
        ' cdp takes the Vd1 selection after all validation and before the wait for the in-progress
        ' flag.
        cdp = Vd1.SelectedValue
        ' V starts True, so the loop calls Verifica_Gravacao_Linha_Curso at least once. The loop
        ' ends only when that call returns False.
        Dim V As Boolean = True
        Dim i As Integer = 0
        While V = True
            i = i + 1
            V = Verifica_Gravacao_Linha_Curso()
            ' Set_Gravacao_Linha_Curso_False is called on the 5000th pass only. i keeps growing,
            ' so later passes do not call it again.
            If i = 5000 Then
                Set_Gravacao_Linha_Curso_False()
            End If
        End While
        ' Claim the in-progress flag for this save. The branches below that finish the save
        ' release it again with Set_Gravacao_Linha_Curso_False.
        Set_Gravacao_Linha_Curso_True()

        ' The delete button is enabled as soon as a save gets this far, whatever branch follows.
        btnDeleteLinha.Enabled = True

        ' Convert.ToInt64 throws on an empty or non-numeric Codigo_AutoTextBox.
        Dim numID As Int64 = Convert.ToInt64(Codigo_AutoTextBox.Text)

        ' Only document type "4" with a new request and a product type other than "PC" goes
        ' through offcut picking. Every other case saves the line directly.
        If lblTipoDoc.Text = "4" Then
            ' Only new requests go to the offcut dialog. An existing line of document type 4 is
            ' saved in the same way as other types.
            If NovoPedido Then
                DGridAgravamentos.Rows.Clear()
                ' "PC" lines skip the offcut dialog and are saved directly, with no line image.
                If TProd <> "PC" Then
                    'Pick Retalhos
                    Dim desperdicioLargTotalPickRetalhos As Integer = CType(LarguraTextBox.Text, Integer) + CType(NArestasLargNumericUpDown.Value * ArestaMMNumericUpDown.Value, Integer)
                    ' Both sides add an edge allowance based on the first glass's edge size. For
                    ' example, height 800 with 2 edges of 3 mm gives 806, and width 1000 with 2
                    ' edges of 3 mm gives 1006. CType rounds the Decimal product to a whole
                    ' number.
                    Dim desperdicioAltTotalPickRetalhos As Integer = CType(AlturaTextBox.Text, Integer) + CType(NArestasAltNumericUpDown.Value * ArestaMMNumericUpDown.Value, Integer)
                    ' Both lists are emptied before the dialog, so an abandoned line cannot carry
                    ' pieces from an earlier pick.
                    PickRetalhosProdutoUsadosList.Clear()
                    PickRetalhosProdutoRetalhosList.Clear()
                    ' The offcut dialog needs a value selected in Vd1. Without one, the line is
                    ' abandoned through ToolStripButton5.
                    If If(IsNothing(Vd1.SelectedValue), String.Empty, Vd1.SelectedValue).ToString.Trim = String.Empty Then
                        ToolStripButton5.PerformClick()
                        Exit Sub
                    End If
                    ' The quantity goes in as a whole number. CType rounds any fraction.
                    Dim P As New PickRetalhos(desperdicioLargTotalPickRetalhos, desperdicioAltTotalPickRetalhos, CType(QuantidadeTextBox.Text, Integer), Vd1.SelectedValue)
                    ' Only OK continues. Any other result abandons the line through
                    ' ToolStripButton5.
                    If P.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' ImageLinha True together with a file name marks the line as having an
                        ' image, in contrast with the "NADA" value set in the other branches.
                        ImageLinha = True
                        ' The dialog returns the image name without an extension. ".jpg" is added
                        ' here.
                        ImagemLinha = P.imgFile & ".jpg"
                        ' QtCPrdTextBox is set to 1 for every picked line, whatever quantity was
                        ' entered.
                        QtCPrdTextBox.Text = 1
                        ' A language not listed leaves msg with whatever it held before.
                        Select Case My.Settings.idioma


                            ' it-IT and pt-PT produce the same text. Only the word before the used
                            ' position changes between languages.
                            Case "it-IT"
                                msg = "Posição : " & P.lblUsados.Text
                            Case "fr-FR"
                                msg = "Position : " & P.lblUsados.Text
                            Case "en-EN"
                                msg = "Position : " & P.lblUsados.Text
                            Case "pt-PT"
                                msg = "Posição : " & P.lblUsados.Text
                            Case "es-ES"
                                msg = "Posición : " & P.lblUsados.Text
                        End Select
                        ' With no used position, the notes are left empty instead of showing a
                        ' bare label.
                        If P.lblUsados.Text = "" Then
                            msg = ""
                        End If
                        ' NotasTextBox is overwritten, so any notes typed before the pick are
                        ' replaced.
                        NotasTextBox.Text = msg
                        ' The codes of the used pieces and the origin of the offcuts are taken
                        ' from the dialog's labels as displayed.
                        CPrdDescTextBox.Text = P.lblCodUsados.Text
                        Orig_RetalhosLabel1.Text = P.lblOrigRetalhos.Text
                        PickRetalhosProdutoUsadosList = P.ProdutoUsadosList
                        ' A missing or empty list of used pieces is handled like a cancelled
                        ' dialog, and the line is abandoned.
                        If IsNothing(PickRetalhosProdutoUsadosList) Then
                            ' A list of Nothing and an empty list both abandon the line in the
                            ' same way.
                            ToolStripButton5.PerformClick()
                            Exit Sub
                        ElseIf PickRetalhosProdutoUsadosList.Count = 0 Then
                            ToolStripButton5.PerformClick()
                            Exit Sub
                        Else
                            PickRetalhosProdutoRetalhosList = P.ProdutoRetalhosList
                            ' This branch ends with Termina_Grava_Linha alone, without the
                            ' VPENDENTE update that the direct branches run after it.
                            Termina_Grava_Linha()
                        End If

                    Else
                        ToolStripButton5.PerformClick()
                        Exit Sub
                    End If
                Else
                    ' "NADA" marks a line with no image, and ImageLinha False agrees with it.
                    ImageLinha = False
                    ImagemLinha = "NADA"
                    DGridAgravamentos.Rows.Clear()
                    ' Termina_Grava_Linha runs before the header update, so the update reads the
                    ' totals as they are after the line is written.
                    Termina_Grava_Linha()
                    ' Termina_Grava_Linha runs first, so this takes GrandTotalTextBox as it stands
                    ' after the line is written. The invariant culture writes a dot as the decimal
                    ' separator. For example, "1234,56" is sent as 1234.56. Quotes in the code are
                    ' doubled inside the SQL literal.
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET VPENDENTE = " & Val(GrandTotalTextBox.Text.Replace(",", ".")).ToString(CultureInfo.InvariantCulture) & " WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "", "")
                    ' The in-progress flag claimed before the branches is released only after both
                    ' the line and the pending value have been written.
                    Set_Gravacao_Linha_Curso_False()
                End If
            Else
                ' A type 4 document that is not a new request is saved directly, as in the "PC"
                ' branch.
                ImageLinha = False
                ImagemLinha = "NADA"
                DGridAgravamentos.Rows.Clear()
                Termina_Grava_Linha()
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET VPENDENTE = " & Val(GrandTotalTextBox.Text.Replace(",", ".")).ToString(CultureInfo.InvariantCulture) & " WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "", "")
                ' The flag is released after the pending value is written, as in the "PC" branch.
                Set_Gravacao_Linha_Curso_False()
            End If
        Else

            ' ImageLinha and ImagemLinha are not set on this path, so they keep their previous
            ' values.
            DGridAgravamentos.Rows.Clear()
            Termina_Grava_Linha()
            ' This is the same pending-value update as in the other direct branches, and it runs
            ' after the line is written.
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET VPENDENTE = " & Val(GrandTotalTextBox.Text.Replace(",", ".")).ToString(CultureInfo.InvariantCulture) & " WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "", "")
            ' This release ends the in-progress claim for every document type other than "4".
            Set_Gravacao_Linha_Curso_False()

        End If

        ' Untick the option so the next line does not start the unique-article flow by default.
        ChkUniqueProduct.Checked = False

    End Sub

End Class
