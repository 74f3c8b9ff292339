' Handles the document form's glass-code field when it loses focus, plus two small toolbar and
' menu handlers. For new orders it unlocks the description box only when the free item is chosen.
' For PC lines whose code starts with "AU-", it parses optional measures, queries the latest
' earlier document line holding that unique item at those measures, and asks the operator to
' confirm. After confirmation it reads the current document, its entity, VAT type and the source
' line with its child collections, stopping with a message at the first failed read. It then opens
' a VD or VT line by firing toolbar buttons in a fixed order, fills it from the source line,
' refreshes the line tree and selects the newest node. MessageBox here is the BrirobexComponents
' alias, not the WinForms class.
Imports Brirobex.Model
Imports MessageBox = BrirobexComponents.MessageBox

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs after Vd1 has passed validation. The free-item toggle always runs first; the
    ''' unique-item logic below only runs when both of its gates pass.
    ''' </summary>
    Private Sub Vd1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vd1.Validated

        '' Artigo Livre
        If Me.NovoPedido Then
            ' SelectedValue is compared with the setting's string form. When NovoPedido is False,
            ' ReadOnly is left exactly as it was.
            If Me.Vd1.SelectedValue = My.Settings.ArtigoLivre.ToString() Then
                DescricaoTextBox1.ReadOnly = False
            Else
                DescricaoTextBox1.ReadOnly = True
            End If
        End If

        ' Artigo Único
        If Me.TProd <> "PC" Then Exit Sub
        ' Second gate: the trimmed code must begin with "AU-", in any letter case. Any other code
        ' leaves the line as typed.
        If Not Vd1.Text.Trim().StartsWith("AU-", StringComparison.InvariantCultureIgnoreCase) Then Exit Sub


        ' Artigo Único

        Dim Vidro As String = String.Empty
        ' These stay 0 when the code has no measures, so the query then looks for a line and
        ' product whose dimensions are 0.
        Dim Altura As Integer = 0
        Dim Largura As Integer = 0

        ' These arrays are only filled when a '+' is found after the first character.
        Dim VidroSplit() As String
        Dim MedidasSplit() As String

        ' Detetar se há medidas no código do Vidro (AU-4+512x304)
        If Vd1.Text.Trim().IndexOf("+") <= 0 Then

            ' IndexOf returns -1 when there is no '+' and 0 for a leading '+'; both cases treat
            ' the whole upper-cased code as the item code.
            Vidro = Vd1.Text.Trim().ToUpper()

        Else

            ' More than one '+' yields three or more parts and falls to the silent exit below.
            VidroSplit = Vd1.Text.Trim().ToUpper().Split("+"c)
            If (VidroSplit.Length = 2) Then

                Vidro = VidroSplit(0).Trim().ToUpper()
                Dim Medidas As String = VidroSplit(1).Trim()
                ' The 'x' must come after the first character of the measures; "x304" or "512"
                ' leave the method without any message.
                If Not (Medidas.IndexOf("x", StringComparison.InvariantCultureIgnoreCase) > 0) Then Exit Sub

                ' Upper-casing first lets one split on 'X' handle both 'x' and 'X'; "512x304"
                ' gives "512" and "304".
                MedidasSplit = Medidas.ToUpper().Split("X"c)
                If Not (MedidasSplit.Length = 2) Then Exit Sub

                ' The measure text is tested with IsNumeric before CDec, so non-numeric text
                ' leaves silently instead of throwing.
                If (Not IsNumeric(MedidasSplit(0)) Or Not IsNumeric(MedidasSplit(1))) Then Exit Sub

                ' Math.Round on a Decimal rounds halves to even: "512.5" becomes 512 and "513.5"
                ' becomes 514.
                Altura = Math.Round(CDec(MedidasSplit(0)), 0)
                Largura = Math.Round(CDec(MedidasSplit(1)), 0)

                ' Puts the smaller measure first. For "AU-4+512x304" the item code is "AU-4",
                ' Altura ends as 304 and Largura as 512.
                If Altura > Largura Then
                    ' Trocar Medidas
                    Dim Tmp As Integer = Altura
                    Altura = Largura
                    Largura = Tmp
                End If

            Else

                Exit Sub

            End If

        End If

        '' Verificar se existe algum Vidro Único

        '' Obter ID de CodAutoLinha com mais recente

        Dim Vars As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing
        ' ExecuteScalar reports success through this ByRef flag rather than by throwing.
        Dim OperationSucceeded As Boolean = False
        Dim Result As Object = Nothing
        Dim Sql As String = String.Empty

        ' Returns at most one key: the newest line with this unique item code whose own measures
        ' and whose product's measures both match.
        Sql &= "SELECT TOP 1" & vbCrLf
        Sql &= "    dln.Codigo_Auto AS DocumentLineID" & vbCrLf
        Sql &= "FROM Documento_Ln dln" & vbCrLf
        Sql &= "LEFT OUTER JOIN Produtos p ON dln.UniqueProductID = p.Cod_Auto" & vbCrLf
        Sql &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf

        Sql &= "WHERE" & vbCrLf
        Sql &= "    dln.UniqueProductCode = @ProductCode" & vbCrLf
        Sql &= "    AND" & vbCrLf

        Sql &= "    (" & vbCrLf
        ' Each measure pair is tested in both orientations, so the sorting above never hides a
        ' match stored the other way round.
        Sql &= "        (dln.Altura = @Height AND dln.Largura = @Width)" & vbCrLf
        Sql &= "        OR" & vbCrLf
        Sql &= "        (dln.Altura = @Width AND dln.Largura = @Height)" & vbCrLf
        Sql &= "    )" & vbCrLf

        ' p comes from a LEFT JOIN, but this filter drops any line whose unique product row is
        ' absent or carries a different code.
        Sql &= "    AND p.Codigo = @ProductCode" & vbCrLf
        Sql &= "    AND" & vbCrLf

        Sql &= "    (" & vbCrLf
        Sql &= "        (p.Med_Y = @Height AND p.Med_X = @Width)" & vbCrLf
        Sql &= "        OR" & vbCrLf
        Sql &= "        (p.Med_Y = @Width AND p.Med_X = @Height)" & vbCrLf
        Sql &= "    )" & vbCrLf

        ' Sorting by the header's issue date descending with TOP 1 keeps only the most recently
        ' issued matching line.
        Sql &= "ORDER BY" & vbCrLf
        Sql &= "    dcb.DataEmissao DESC" & vbCrLf

        Vars = New Dictionary(Of SqlClient.SqlParameter, Object)
        ' Vidro fills @ProductCode, which the query compares with both the line's unique code and
        ' the product code. The two measures are sent as Float.
        Vars.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 30), Vidro)
        Vars.Add(New SqlClient.SqlParameter("@Height", SqlDbType.Float), Altura)
        Vars.Add(New SqlClient.SqlParameter("@Width", SqlDbType.Float), Largura)

        OperationSucceeded = False
        Result = _modelContext.ExecuteScalar(Sql, Vars, OperationSucceeded)

        ' A failed query is logged, reported and then handled like a rejected match.
        If OperationSucceeded = False Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao verificar Existência de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ' Every exit from here through the operator's answer fires ToolStripButton5. The
            ' earlier parsing exits do not.
            ToolStripButton5.PerformClick()

            Exit Sub
        End If

        '' Obter ID de CodAuto de Linha com mais recente

        If Not IsNumeric(Result) Then

            ' A non-numeric scalar means the query did not return a usable line key.
            MessageBox.Show("Erro ao verificar Existência de Artigo Único #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ToolStripButton5.PerformClick()

            Exit Sub
        End If

        If Result < 0 Then

            MessageBox.Show("Erro ao verificar Existência de Artigo Único #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ToolStripButton5.PerformClick()

            Exit Sub
        End If

        ' Zero is the only outcome among these checks that fires the button without showing any
        ' message.
        If Result = 0 Then

            ToolStripButton5.PerformClick()

            Exit Sub
        End If

        '' Perguntar (Sim/Não) se Operador pretende usar Vidro Único

        If MessageBox.Show("Confirma a Introdução de Artigo Único?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then

            ' Declining clears the unique-item flag before the button fires. DoEvents lets queued
            ' UI work finish before returning.
            ChkUniqueProduct.Checked = False

            ToolStripButton5.PerformClick()

            Windows.Forms.Application.DoEvents()

            Exit Sub
        End If

        ' The flag is set before the following button click and copy steps.
        ChkUniqueProduct.Checked = True

        Windows.Forms.Application.DoEvents()

        '' Determinar quantidade a usar no novo documento

        Dim Quantidade As String = QuantidadeTextBox.Text.Trim()

        '' Deletar Linha de Vidro Introduzido

        ToolStripButton5.PerformClick()
        ' The quantity is read before this click and written back into the new line later, so the
        ' operator's typed quantity survives.
        Windows.Forms.Application.DoEvents()

        '' Obter Documento

        Dim Doc As New DocumentoCbTable(_modelContext, Convert.ToInt64(Codigo_AutoTextBox.Text), Nothing)
        If Not Doc.Refresh() Then
            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim Cliente As ClientesTable = Nothing
        Dim Fornecedor As FornecedoresTable = Nothing

        ' Customer and supplier document types take separate paths. A TpDoc in neither list leaves
        ' both entities Nothing.
        If DocumentoCbTable.TipoDocumentosCliente.Contains(Me.TpDoc) Then

            '' Obter Cliente

            Cliente = Doc.GetCliente()
            If IsNothing(Cliente) Then
                _modelContext.LogException(_modelContext.LastException)
                MessageBox.Show("Erro ao obter Cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' A returned object without EntityId means no matching record was loaded.
            If IsNothing(Cliente.EntityId) Then
                MessageBox.Show("Erro ao obter Cliente #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        ElseIf DocumentoCbTable.TipoDocumentosFornecedor.Contains(Me.TpDoc) Then

            '' Obter Fornecedor

            Fornecedor = Doc.GetFornecedor()
            If IsNothing(Fornecedor) Then
                _modelContext.LogException(_modelContext.LastException)
                MessageBox.Show("Erro ao obter Fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If IsNothing(Fornecedor.EntityId) Then
                MessageBox.Show("Erro ao obter Fornecedor #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        End If

        '' Obter Cabeçalho de Documentos

        Dim CbWork As DocumentoWorkCbTable = Doc.GetDocumentoWorkCb()
        If IsNothing(CbWork) Then
            MessageBox.Show("Erro ao obter Cabeçalho de Trabalhos de Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A missing work header is created here and linked to the document through EntityId2
        ' before the copy continues.
        If IsNothing(CbWork.EntityId) Then
            CbWork = New DocumentoWorkCbTable(_modelContext, Nothing, Nothing)
            CbWork.Init()

            CbWork.CodDocumento = Doc.EntityId2

            If CbWork.Save(Nothing) = False Then
                _modelContext.LogException(_modelContext.LastException)
                MessageBox.Show("Erro ao obter Criar Cabeçalho de Trabalhos de Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        '' Obter Linhas de Documento

        Dim Linhas As Dictionary(Of String, DocumentoLnTable)
        ' Nothing signals a failed read; the cause is in LastException.
        Linhas = Doc.GetLines()
        If IsNothing(Linhas) Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao obter Linhas de Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        '' Obter Cliente para efeitos de Tipo de Iva

        Dim TipoIva As TiposIvaTable = Nothing

        ' With a TpDoc in neither list, TipoIva stays Nothing and the method stops at the VAT-type
        ' error below.
        If DocumentoCbTable.TipoDocumentosCliente.Contains(Me.TpDoc) Then
            TipoIva = Cliente.GetTipoIva()
        ElseIf DocumentoCbTable.TipoDocumentosFornecedor.Contains(Me.TpDoc) Then

            TipoIva = Fornecedor.GetRegimeIVA()

        End If

        '' Verificar Tipo de Iva de Entidade

        If IsNothing(TipoIva) Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao obter Tipo de Iva de Entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If IsNothing(TipoIva.EntityId) Then
            MessageBox.Show("Erro ao obter Tipo de Iva de Entidade #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The scalar from the query is used directly as the source line's key.
        Dim LastLine As New DocumentoLnTable(_modelContext, Result, Nothing)
        If Not LastLine.Refresh Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Linha de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim DocCb As DocumentoCbTable = LastLine.GetDocumentoCb
        If IsNothing(DocCb) Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Cabeçalho de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If IsNothing(DocCb.EntityId) Then
            MessageBox.Show("Erro ao obter Cabeçalho de Documento Fonte de Artigo Único #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim LineAgravamentos As Dictionary(Of String, AgravamentosLinhaTable) = LastLine.GetAgravamentos()
        If IsNothing(DocCb) Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Agravamentos de Linha de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The three work-line sets and the rincão and perfil sets are each read the same way.
        ' Nothing aborts, while an empty dictionary lets the copy go on.
        Dim LastLineWorkLine As Dictionary(Of String, DocumentoWorkLnTable) = LastLine.GetWorkLines
        If IsNothing(LastLineWorkLine) Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Trabalhos de Vidro 1 de Linha de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim LastLineWorkLine2 As Dictionary(Of String, DocumentoWorkLn2Table) = LastLine.GetWorkLines2
        If IsNothing(LastLineWorkLine2) Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Trabalhos de Vidro 2 de Linha de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim LastLineWorkLine3 As Dictionary(Of String, DocumentoWorkLn3Table) = LastLine.GetWorkLines3
        If IsNothing(LastLineWorkLine3) Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Trabalhos de Vidro 3 de Linha de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim LastLineRincaoVdDocumento As Dictionary(Of String, RincaoVdDocumentoTable) = LastLine.GetRincaoVdDocumento
        If IsNothing(LastLineRincaoVdDocumento) Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Rincão de Linha de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim LastLinePerfilVdDocumento As Dictionary(Of String, PerfilVdDocumentoTable) = LastLine.GetPerfilVdDocumento
        If IsNothing(LastLinePerfilVdDocumento) Then
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao obter Perfil de Linha de Documento Fonte de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The product type decides which kind of new line is opened, so it must be set.
        If IsNothing(LastLine.TpProd) Then

            MessageBox.Show("O Tipo de Produto da Linha de Último Documento não está definido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        End If

        '' Criar Linha de Tipo de Produto Adequado

        Select Case LastLine.TpProd

            ' Only VD and VT can be copied: PC, VS and any other value stop with a message after
            ' the typed line has already been dropped.
            Case "PC"

                ' Tem que haver BLOCO COM OPÇÕES

                MessageBox.Show("O Tipo de Produto (PC) não suporta Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub

            Case "VS"

                MessageBox.Show("O Tipo de Produto (VS) não suporta Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub

            Case "VD"

                ' VD and VT each fire a different toolbar button, which has to open the new line
                ' before the fields below are filled.
                BindingNavigatorAddNewItem2.PerformClick()

            Case "VT"

                ToolStripButton8.PerformClick()

            Case Else

                MessageBox.Show("O Tipo de Produto (desconhecido) não suporta Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub

        End Select

        ' The fields are filled only after the new line is opened; VChapa is always cleared on the
        ' copy.
        VChapaCheckBox.Checked = False

        QuantidadeTextBox.Text = Quantidade.Trim()

        ' All five glass and spacer boxes are cleared first, so a VD copy leaves Cx2 and Vd3
        ' empty.
        Vd1.Text = String.Empty
        Cx1.Text = String.Empty
        Vd2.Text = String.Empty
        Cx2.Text = String.Empty
        Vd3.Text = String.Empty

        If LastLine.TpProd = "VD" Or LastLine.TpProd = "VT" Then

            ' With VDescricaoProd on, the boxes show product descriptions fetched per product.
            ' Otherwise they take the raw codes stored on the source line.
            If My.Settings.VDescricaoProd Then

                ' Mostrar Produtos pela descrição

                Dim Prod1 As ProdutosTable = LastLine.GetProduto(True, True)
                ' Each fetched product must be non-null and carry an EntityId; either failure
                ' stops the copy partway, with some fields already filled.
                If IsNothing(Prod1) Then
                    MessageBox.Show("Erro ao obter Produto 1 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If IsNothing(Prod1.EntityId) Then
                    MessageBox.Show("Erro ao obter Produto 1 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Dim Caixa1 As ProdutosTable = LastLine.GetProdutoCaixaDp()
                If IsNothing(Caixa1) Then
                    MessageBox.Show("Erro ao obter Caixa 1 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If IsNothing(Caixa1.EntityId) Then
                    MessageBox.Show("Erro ao obter Caixa 1 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Dim Prod2 As ProdutosTable = LastLine.GetProduto2(True, True)
                If IsNothing(Prod2) Then
                    MessageBox.Show("Erro ao obter Produto 2 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If IsNothing(Prod2.EntityId) Then
                    MessageBox.Show("Erro ao obter Produto 2 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Vd1.Text = If(IsNothing(Prod1.Descricao), String.Empty, Prod1.Descricao)
                Cx1.Text = If(IsNothing(Caixa1.Descricao), String.Empty, Caixa1.Descricao)
                Vd2.Text = If(IsNothing(Prod2.Descricao), String.Empty, Prod2.Descricao)

            Else

                ' Null codes become empty strings so the boxes never receive Nothing.
                Vd1.Text = If(IsNothing(LastLine.Cod_Prod), String.Empty, LastLine.Cod_Prod)
                Cx1.Text = If(IsNothing(LastLine.CaixaDp), String.Empty, LastLine.CaixaDp)
                Vd2.Text = If(IsNothing(LastLine.Cod_Prod_Dp), String.Empty, LastLine.Cod_Prod_Dp)

            End If

            ' Verificar se é Vidro Triplo

            If LastLine.TpProd = "VT" Then

                ' A triple glass also needs the second spacer and third glass, chosen by the same
                ' setting.
                If My.Settings.VDescricaoProd Then

                    ' Mostrar Produtos pela descrição

                    Dim Caixa2 As ProdutosTable = LastLine.GetProdutoCaixaTrp()
                    If IsNothing(Caixa2) Then
                        MessageBox.Show("Erro ao obter Caixa 2 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If IsNothing(Caixa2.EntityId) Then
                        MessageBox.Show("Erro ao obter Caixa 2 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    Dim Prod3 As ProdutosTable = LastLine.GetProduto3(True, True)
                    If IsNothing(Prod3) Then
                        MessageBox.Show("Erro ao obter Produto 3 de Artigo Único!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If IsNothing(Prod3.EntityId) Then
                        MessageBox.Show("Erro ao obter Produto 3 de Artigo Único (desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If


                    Cx2.Text = If(IsNothing(Caixa2.Descricao), String.Empty, Caixa2.Descricao)
                    Vd3.Text = If(IsNothing(Prod3.Descricao), String.Empty, Prod3.Descricao)

                Else

                    Cx2.Text = If(IsNothing(LastLine.CaixaTrp), String.Empty, LastLine.CaixaTrp)
                    Vd3.Text = If(IsNothing(LastLine.Cod_Prod_Trp), String.Empty, LastLine.Cod_Prod_Trp)

                End If

            End If '' LastLine.TpProd = "VT" 

        End If  '' LastLine.TpProd = "VD" Or LastLine.TpProd = "VT" 

        ' Measures come from the source line, not from the parsed code, so they may be in the
        ' other orientation; a null becomes "0".
        AlturaTextBox.Text = CStr(If(IsNothing(LastLine.Altura), 0, LastLine.Altura))

        LarguraTextBox.Text = CStr(If(IsNothing(LastLine.Largura), 0, LastLine.Largura))

        DecaladoCheckBox.Checked = If(IsNothing(LastLine.Decalado), False, LastLine.Decalado)

        Me.DescricaoTextBox1.Text = String.Empty

        ' Null counts become 0. Setting Value outside a control's Minimum to Maximum range throws
        ' ArgumentOutOfRangeException.
        NArestasLargNumericUpDown.Value = If(IsNothing(LastLine.NArestasLarg), 0, LastLine.NArestasLarg)
        NArestasAltNumericUpDown.Value = If(IsNothing(LastLine.NArestasAlt), 0, LastLine.NArestasAlt)
        ArestaMMNumericUpDown.Value = If(IsNothing(LastLine.ArestaMM), 0, LastLine.ArestaMM)
        ArestaMM_2NumericUpDown.Value = If(IsNothing(LastLine.ArestaMM_2), 0, LastLine.ArestaMM_2)
        ArestaMM_3NumericUpDown.Value = If(IsNothing(LastLine.ArestaMM_3), 0, LastLine.ArestaMM_3)

        ' The calculation flag and mode are copied as stored; a null mode clears the combo text.
        ChMdCalcCheckBox.Checked = If(IsNothing(LastLine.ChMdCalc), False, LastLine.ChMdCalc)
        MdCalcComboBox.Text = If(IsNothing(LastLine.MdCalc), String.Empty, LastLine.MdCalc)

        ' Copiar Opções para Decalados

        If Me.DecaladoCheckBox.Checked Then

            ' The option widths and heights are copied only when the copied Decalado flag is set;
            ' otherwise those boxes keep their current text.
            LargOpti_1TextBox.Text = If(IsNothing(LastLine.LargOpti_1), String.Empty, LastLine.LargOpti_1)
            AltOpti_1TextBox.Text = If(IsNothing(LastLine.AltOpti_1), String.Empty, LastLine.AltOpti_1)

            LargOpti_2TextBox.Text = If(IsNothing(LastLine.LargOpti_2), String.Empty, LastLine.LargOpti_2)
            AltOpti_2TextBox.Text = If(IsNothing(LastLine.AltOpti_2), String.Empty, LastLine.AltOpti_2)

            LargOpti_3TextBox.Text = If(IsNothing(LastLine.LargOpti_3), String.Empty, LastLine.LargOpti_3)
            AltOpti_3TextBox.Text = If(IsNothing(LastLine.AltOpti_3), String.Empty, LastLine.AltOpti_3)

        End If

        ' These labels carry the source line's unique code and ID into the new line.
        Me.LblUniqueProductCode.Text = If(IsNothing(LastLine.UniqueProductCode), String.Empty, LastLine.UniqueProductCode)
        Me.LblUniqueProductID.Text = If(IsNothing(LastLine.UniqueProductID), String.Empty, LastLine.UniqueProductID)

        ' Actualiza Nova Linha de Vidro

        Windows.Forms.Application.DoEvents()
        ' ToolStripButton4 fires with DoEvents on each side, so the filled fields are settled
        ' before the click and its effects before the tree reload.
        ToolStripButton4.PerformClick()
        Windows.Forms.Application.DoEvents()

        ' Reloads the tree so the just-created line appears as its last node.
        Actualiza_Linhas()
        Windows.Forms.Application.DoEvents()

        ' An empty tree skips the selection and quantity steps without any message.
        If Me.AdvTree1.Nodes.Count > 0 Then

            Me.AdvTree1.SelectedNode = Me.AdvTree1.Nodes(Me.AdvTree1.Nodes.Count - 1)
            Windows.Forms.Application.DoEvents()
            ' Both handlers are called directly with Nothing for sender and e, so they must not
            ' rely on either argument.
            AdvTree1_Click(Nothing, Nothing)
            Windows.Forms.Application.DoEvents()
            QuantidadeTextBox_MouseDoubleClick(Nothing, Nothing)
            Windows.Forms.Application.DoEvents()

        End If

    End Sub

    ''' <summary>
    ''' Checks this option and clears the other five, so exactly one of these search-field items is
    ''' checked after a click.
    ''' </summary>
    Private Sub FacturaFornecedorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturaFornecedorToolStripMenuItem.Click
        CódigoClienteToolStripMenuItem1.Checked = False
        NomeClienteToolStripMenuItem1.Checked = False
        DataDeEmissaoToolStripMenuItem1.Checked = False
        CódigoDaFacturaToolStripMenuItem1.Checked = False
        RequisiçãoToolStripMenuItem.Checked = False
        FacturaFornecedorToolStripMenuItem.Checked = True
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' The plate picker opens only for documents not yet issued. CLng throws if the key box
        ' does not hold a number.
        If isDocumentIssued(CLng(Codigo_AutoTextBox.Text)) = False Then
            Dim frm As New PickMatricula
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only an OK result copies the Matricula cell of the dialog grid's current row
                ' into the vehicle box.
                ViaturaTextBox.Text = frm.DataGridView2.CurrentRow.Cells("Matricula").Value.ToString
            End If
        End If

    End Sub


End Class
