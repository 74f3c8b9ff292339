' Part of the Documentos form with three jobs: adding a grouped-product work to the glass line
' being edited, limiting the document list to the logged-in seller's rows when the user lacks full
' access, and filling the series combo and choosing its selection.
' Insere_Trabalho_Produtos_Agrupados reads the work and body rows by ID and checks them against
' the client's price table and the product type. It then either opens the profile dialog or works
' out a quantity and passes it to the insertion method for the current glass. SelectCmbSerialValue
' reads the current document row and decides how to call LoadCmbSerial: with the document's own
' series code, or with no code, which lists the active series valid on their date and linked to
' TpDoc. The methods share state through form controls and fields such as CodWork, QtTrab, NVidro,
' TpDoc and _modelContext.
Imports System.ComponentModel
Imports Brirobex.Controls.Forms
Imports Brirobex.Model
Imports Microsoft.Reporting.WinForms
Imports FensaRia.FensaRia

Partial Public Class Documentos
    Inherits Form

    ''' <summary>
    ''' Returns False when any lookup or validation fails, and nothing is written before those
    ''' checks pass. Returns True once the work path has run, even when the profile dialog is
    ''' cancelled. bodyID selects the GroupedProductBody row, which holds the edge counts. workID
    ''' selects the GroupedProductWork row, which holds the work ID, code and quantity. The two
    ''' document IDs are passed unchanged to the insertion methods.
    ''' </summary>
    Private Function Insere_Trabalho_Produtos_Agrupados(bodyID As Integer, detailID As Integer, workID As Integer, Optional documentoCbId As Long = 0, Optional documentoLnId As Long = 0) As Boolean
        Dim codWorkFromTable As String = 0
        Dim desc As String = String.Empty
        Dim category As String = String.Empty
        Dim num_reg As Integer = 0
        Dim lin As Double = 0

        ' WorkID must be numeric because it is concatenated unquoted into the next query as a
        ' NEW_TRANSFORM_CB ID.
        codWorkFromTable = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT WorkID FROM GroupedProductWork WHERE ID = " & workID, "", "Erro ao verificar ID da transformação a inserir!", "")
        If Not IsNumeric(codWorkFromTable) Then
            Return False
        End If

        'obtem a descrição atraves do id do trabalho
        desc = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT DESCRICAO FROM NEW_TRANSFORM_CB WHERE ID = " & codWorkFromTable & " AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = '" & Me.Cod_ClienteTextBox.Text.Replace("'", "''") & "')", "", "Erro ao verificar descrição da transformação a inserir!", "")

        'verifica se tem transformação com a descrição passada
        If IsNothing(desc) Or desc = String.Empty Then
            ' The description is searched only within the price table of the client whose manual
            ' code is in Cod_ClienteTextBox, so a work not priced for that client stops here.
            Return False
        End If

        Me.ValorTrb = "NADA"

        ' The category is found by description, not by ID, within the same client price table.
        ' Single quotes in both values are doubled so they fit inside the SQL literals.
        category = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT TIPOTR FROM NEW_TRANSFORM_CB WHERE DESCRICAO = '" & desc.Replace("'", "''") & "' AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = '" & Me.Cod_ClienteTextBox.Text.Replace("'", "''") & "')", "", "Erro ao verificar categoria do trabalho!", "")

        'se nao tem categoria do trabalho sai fora
        If IsNothing(category) Or category = String.Empty Then
            Return False
        End If

        'obtem o codigo do trabalho
        Me.CodWork = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT WorkCode FROM GroupedProductWork WHERE ID = " & workID, "", "Erro ao verificar código da transformação a inserir!", "")

        'se nao tem codigo do trabalho sai fora
        If IsNothing(Me.CodWork) Or Me.CodWork = String.Empty Then
            ' A blank work code ends the method. Code PRFD on a product of type VS is refused with
            ' a message in the configured language.
            Return False

            'exceçao para perfil decorativo a visto simples--------------------------
        ElseIf Me.CodWork = "PRFD" And Me.TpProdTextBox.Text = "VS" Then
            ' msg is a form-level field, so a language setting outside these five leaves it
            ' holding its earlier text.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Não pode aplicar perfil a um vidro simples!"
                Case "fr-FR"
                    msg = "Não pode aplicar perfil a um vidro simples!"
                Case "en-EN"
                    msg = "You cannot add decorative profile to a flat glass!"
                Case "pt-PT"
                    msg = "Não pode aplicar perfil a um vidro simples!"
                Case "es-ES"
                    msg = "No se puede aplicar barrotillo a un vidrio simple!"
            End Select

            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Return False

        End If

        'Verifica se o tipo de trabalho pode ser aplicado ao tipo de produto do vidro
        If Not Me._AddWorkValidation(category) Then
            ' _AddWorkValidation decides from the category whether the work fits the product type
            ' of the glass; a False result aborts before the log entry is written.
            Return False
        End If

        ' Logging happens only after every check has passed, so a rejected work leaves no log
        ' entry.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Inserir Trabalho " & desc & " : " & Me.CodigoTextBox2.Text)

        ' Profile works skip Verifica_Trabalhos. They are drawn in the Draw_Perfil dialog, then
        ' priced and saved as a line.
        If Me.CodWork = "PRFD" Then
            Me.PERFIL_VD_DOCUMENTOTableAdapter.Fill(Me.BrirobexDataSet.PERFIL_VD_DOCUMENTO)

            ' Width and height go through CInt, so non-numeric text in those boxes raises an
            ' exception here instead of returning False.
            Dim fdc As Draw_Perfil = New Draw_Perfil(CInt(Me.LarguraTextBox.Text), CInt(Me.AlturaTextBox.Text), 0, 0, Me.NVidro, Me.Cod_ClienteTextBox.Text, Me.Tipo_DocTextBox.Text, Me.CodigoTextBox2.Text, Me.Codigo_AutoTextBox3.Text, Me.QuantidadeTextBox.Text, Me.Cod_PerfilTextbox.Text, 1, Me.EmitirCheckBox.Checked, False)

            ' Only OK copies the chosen profile counts, profile code and orientation boxes back to
            ' the form and saves the line. Cancelling saves nothing but still ends with True.
            If fdc.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.NPerfilAlt.Text = fdc.NPerfilAlt.Value.ToString
                Me.NPerfilLarg.Text = fdc.NPerfilLarg.Value.ToString
                Me.Cod_PerfilTextbox.Text = fdc.Cod_PerfilComboBox.SelectedValue.ToString
                Me.chkInclinado.Checked = fdc.chkInclinado.Checked
                Me.chkRecto.Checked = fdc.chkRecto.Checked

                ' The price is recalculated from the copied values before GravaLinha writes the
                ' line.
                CalcularPreco()

                Application.DoEvents()
                Me.GravaLinha()
                Application.DoEvents()

            End If

            'verifica se o trabalho tem Arestas para passar os valores 
        Else
            ' Category labels come in several languages. The listed ones take the quantity from
            ' the work row, Aresta takes edge counts from the body row, and any other category
            ' uses the line quantity.
            Select Case category
                Case "Furos", "Holes", "Agujeros", "Outros", "Others", "Entalhes e Enconches", "Carvings and Fittings", "Cantos", "Corners", "Molde", "Shape", "Forma", "Guichet"
                    Try
                        ' In this branch num_reg and QtTrab get the same value, e.g. a work row
                        ' with Quantity 4 gives 4 for both. Any exception returns False.
                        num_reg = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT Quantity FROM GroupedProductWork WHERE ID = " & workID, " ", "Erro ao verificar quantidade a inserir!", 0)
                        Me.QtTrab = num_reg
                    Catch
                        Return False
                    End Try

                Case "Aresta"
                    'obtem as arestas em altura do produto
                    Me.NArestasAltNumericUpDown.Value = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT EdgesHeightNumber FROM GroupedProductBody WHERE ID = " & bodyID, " ", "Erro ao verificar nº de arestas em altura!", 0)
                    Me.NArestasLargNumericUpDown.Value = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT EdgesWidthNumber FROM GroupedProductBody WHERE ID = " & bodyID, " ", "Erro ao verificar nº de arestas em largura!", 0)

                    Try
                        ' For edges, num_reg is the piece quantity of the line while QtTrab comes
                        ' from the work row. For example, 10 pieces with a work quantity of 2 give
                        ' num_reg 10 and QtTrab 2.
                        num_reg = CInt(Me.QuantidadeTextBox.Text)
                        Me.QtTrab = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT Quantity FROM GroupedProductWork WHERE ID = " & workID, " ", "Erro ao verificar quantidade a inserir!", 0)
                    Catch
                        Return False
                    End Try

                Case Else
                    ' There is no Try here, so non-numeric quantity text raises an exception to
                    ' the caller. QtTrab keeps whatever value it already held.
                    num_reg = CInt(Me.QuantidadeTextBox.Text)
            End Select

            Me._AddArestaTemplateValues(category)

            ' The DoEvents calls let the form handle pending window messages between these steps.
            Application.DoEvents()
            ' NVidro picks which glass of the line (1, 2 or 3) receives the work. Its combo (Vd1,
            ' Vd2 or Vd3) goes to Verifica_Trabalhos, and the matching Inserir_Trabalho variant is
            ' called. Any other value inserts nothing but still appends the description below.
            Select Case Me.NVidro
                Case 1
                    ' Verifica_Trabalhos gets num_reg. Its result, converted with CDbl, is passed
                    ' to the insertion as the line value together with QtTrab and Preco_Trabalho.
                    lin = CDbl(Me.Verifica_Trabalhos(Me.CodWork, num_reg, Me.CodigoTextBox2.Text, Me.Vd1.SelectedValue, Me.Codigo_AutoTextBox1.Text))

                    Application.DoEvents()

                    'chama a função que insere os trabalhos 
                    Me.Inserir_Trabalho(Me.QtTrab, lin, Me.Preco_Trabalho, documentoCbId, documentoLnId, False)
                    Application.DoEvents()
                Case 2
                    lin = CDbl(Me.Verifica_Trabalhos(Me.CodWork, num_reg, Me.CodigoTextBox2.Text, Me.Vd2.SelectedValue, Me.Codigo_AutoTextBox1.Text))

                    Application.DoEvents()

                    'chama a função que insere os trabalhos 
                    Me.Inserir_Trabalho_V2(Me.QtTrab, lin, Me.Preco_Trabalho, documentoCbId, documentoLnId, False)
                    Application.DoEvents()
                Case 3
                    lin = CDbl(Me.Verifica_Trabalhos(Me.CodWork, num_reg, Me.CodigoTextBox2.Text, Me.Vd3.SelectedValue, Me.Codigo_AutoTextBox1.Text))

                    Application.DoEvents()

                    'chama a função que insere os trabalhos 
                    Me.Inserir_Trabalho_V3(Me.QtTrab, lin, Me.Preco_Trabalho, documentoCbId, documentoLnId, False)
                    Application.DoEvents()
            End Select

            ' The description grows by one "+desc" for each added work, e.g. "Vidro" becomes
            ' "Vidro+Furo".
            Me.DescricaoTextBox1.Text &= "+" & desc.ToString
            ' ToolStripButton4 is enabled only long enough for PerformClick, which raises Click
            ' only on an enabled item, and is then disabled again. Preco_M2 is reset to the base
            ' price just before that click.
            Me.ToolStripButton4.Enabled = True
            Me.Preco_M2TextBox.Text = Me.PrecoBaseTextBox.Text
            Me.ToolStripButton4.PerformClick()
            Application.DoEvents()
            Me.ToolStripButton4.Enabled = False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Adds a "Vendedor = '&lt;seller&gt;'" clause to the filter of the document binding source
    ''' when the user lacks "A" access to the permission key of the current document type. Seller
    ''' "0" means no filtering at all.
    ''' </summary>
    Private Sub SecurityFilterRowsAccess()
        Dim userSeller As String = Principal.lblSeller.Text.Trim()
        Dim docType As Integer = 0
        Dim key As String = String.Empty

        ' An empty seller becomes the text of Integer.MaxValue, so the filter compares Vendedor
        ' with '2147483647' rather than with an empty string.
        If userSeller = String.Empty Then
            userSeller = Integer.MaxValue
        End If

        If userSeller = "0" Then
            'se for o "Escritório" não aplica filtro
            Exit Sub
        End If

        ' The type label is stripped of '.' and ',' before parsing, so "1.000" parses as 1000. A
        ' blank, non-numeric or unparsable label leaves docType at 0.
        If Me.lblTipoDoc.Text.Trim.Length > 0 AndAlso IsNumeric(Me.lblTipoDoc.Text.Trim) Then
            If Not Integer.TryParse(Me.lblTipoDoc.Text.Trim.Replace(".", "").Replace(",", ""), docType) Then
                docType = 0
            End If
        End If

        ' With no document type the seller is replaced by the Integer.MaxValue text as well, and
        ' key stays empty unless some case below matches 0.
        If docType = 0 Then
            userSeller = Integer.MaxValue
        End If

        ' Each document type maps to its own permission key. A type with no matching case leaves
        ' key empty, and the permission check then runs on the empty key.
        Select Case docType
            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_Fatura)
                key = "FRM.VENDAS.DOCUMENTOS.FATURAS" 'Faturas

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_OrdemProducaoAutomatica)
                key = "FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.AUTOMATICA"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_OrdemProducaoManual)
                key = "FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.MANUAL"


            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_OrdemProducaoNaoConforme)
                key = "FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.NAO_CONFORME"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_OrdemProducaoMontagem)
                key = "FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO_MONTAGEM"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_GuiaRemessa)
                key = "FRM.VENDAS.DOCUMENTOS.GUIAS.REMESSA"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_GuiaTransporte)
                key = "FRM.VENDAS.DOCUMENTOS.GUIAS.TRANSPORTE"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_GuiaObras)
                key = "FRM.VENDAS.DOCUMENTOS.GUIAS.OBRAS"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_NotaDebito)
                key = "FRM.VENDAS.DOCUMENTOS.NOTAS_DEBITO"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_NotaCredito)
                key = "FRM.VENDAS.DOCUMENTOS.NOTAS_CREDITO"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_Orcamento)
                key = "FRM.VENDAS.DOCUMENTOS.ORCAMENTOS"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_FaturaSimplificada)
                key = "FRM.VENDAS.DOCUMENTOS.FATURAS_SIMPLIFICADAS" 'Faturas Simplificadas

            Case CInt(Brirobex.Documentos.DocumentoEnum.Venda_FaturaRecibo)
                key = "FRM.VENDAS.DOCUMENTOS.FATURAS_RECIBO" 'Faturas

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_Fatura)
                key = "FRM.COMPRAS.DOCUMENTOS.FATURAS" 'Faturas Compra

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_GuiaMovimentacaoAtivosProprios)
                key = "FRM.COMPRAS.DOCUMENTOS.GUIAS.MOVIMENTACAO_ACTIVOS_PROPRIOS"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_GuiaRemessa)
                key = "FRM.COMPRAS.DOCUMENTOS.GUIAS.REMESSA"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_NotaDebito)
                key = "FRM.COMPRAS.DOCUMENTOS.NOTAS_DEBITO"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_NotaCredito)
                key = "FRM.COMPRAS.DOCUMENTOS.NOTAS_CREDITO"

            ' Type 19 gets the same key as Compra_GuiaDevolucao. Select Case takes the first
            ' matching case, so the order of these two cases cannot change the result.
            Case 19
                key = "FRM.COMPRAS.DOCUMENTOS.GUIAS.DEVOLUCAO"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_GuiaDevolucao)
                key = "FRM.COMPRAS.DOCUMENTOS.GUIAS.DEVOLUCAO"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_GuiaEmprestimo)
                key = "FRM.COMPRAS.DOCUMENTOS.GUIAS.EMPRESTIMO"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_GuiaTransporte)
                key = "FRM.COMPRAS.DOCUMENTOS.GUIAS.TRANSPORTE"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_Encomenda)
                key = "FRM.COMPRAS.DOCUMENTOS.ENCOMENDAS"

            Case CInt(Brirobex.Documentos.DocumentoEnum.Compra_FaturaSimplificada)
                key = "FRM.COMPRAS.DOCUMENTOS.FATURAS_SIMPLIFICADAS"

            Case CInt(Brirobex.Documentos.DocumentoEnum.CompraNaoConformidade)
                key = "FRM.COMPRAS.DOCUMENTOS.NAO_CONFORMIDADE"

        End Select

        ' Filter is made non-Nothing so the Trim and IndexOf calls below always have a string to
        ' work on.
        If IsNothing(Me.DOCUMENTO_CBBindingSource.Filter) Then
            Me.DOCUMENTO_CBBindingSource.Filter = String.Empty
        End If

        ' Example: seller "5" and an existing filter "Tipo_Doc = 3" give "Tipo_Doc = 3 AND
        ' Vendedor = '5'". If that clause is already present the filter is left unchanged, so
        ' repeated calls do not stack it.
        If Not Funcoes_Partilhadas.SecurityAppAccess(key, "A") Then
            If Me.DOCUMENTO_CBBindingSource.Filter.Trim.Length = 0 Then
                Me.DOCUMENTO_CBBindingSource.Filter = "Vendedor = '" & userSeller & "'"
            Else
                If Me.DOCUMENTO_CBBindingSource.Filter.Trim.IndexOf("Vendedor = '" & userSeller & "'") = -1 Then
                    Me.DOCUMENTO_CBBindingSource.Filter &= " AND Vendedor = '" & userSeller & "'"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds CmbSerial to a key/value list of series, with Key as the ID and Value as the Code, and
    ''' sets a selection. It has three modes. "Normal" with Emitir checked gives one built series. A
    ''' code gives the series with that code. No code gives the active series valid on their date
    ''' that are linked to TpDoc.
    ''' </summary>
    Private Function LoadCmbSerial(Optional code As String = Nothing) As Boolean
        ' Clearing first means an early False leaves the combo with no data source rather than the
        ' previous list.
        CmbSerial.DataSource = Nothing
        Dim serialNow As DateTime
        Dim serialActive As Boolean
        Dim serialContext As New EntityContext(Of SerialTable)(Me._modelContext, New SerialTable(Me._modelContext, Nothing, Nothing))
        Dim serialEntitys As Dictionary(Of String, SerialTable)
        Dim filters As Dictionary(Of String, Object)
        Dim orders As Dictionary(Of String, String)
        Dim SerialDataSource As Dictionary(Of String, SerialTable)
        Dim serialDefault As SerialTable = Nothing

        'tenta achar uma serie emitir para o tipo de serie
        If code = "Normal" And Me.EmitirCheckBox.Checked Then

            'create a virtual serial and use your year as sufix
            serialDefault = New SerialTable(_modelContext, Nothing, Nothing)
            serialDefault.Init()
            serialDefault.ID = 0
            ' The built series has ID 0, and its Code is the last two digits of the emission year,
            ' taken by Substring(2, 2) of the four-digit year.
            serialDefault.Code = Me.DataEmissaoDateTimePicker.Value.Year.ToString.Substring(2, 2)

            'add virtual serial to data set
            SerialDataSource = New Dictionary(Of String, SerialTable)
            SerialDataSource.Add("0", serialDefault)

        Else

            'LOCATE SERIAL!
            filters = New Dictionary(Of String, Object)
            ' Without a code only active, not deleted series are listed. With a code the filter is
            ' the code alone, so inactive or deleted series with that code are included.
            If String.IsNullOrWhiteSpace(code) Then
                filters.Add("IsActive", True)
                filters.Add("IsDeleted", False)
            Else
                filters.Add("Code", code)
            End If

            orders = New Dictionary(Of String, String)
            ' Results are ordered default first, then by highest ID; the selection below relies on
            ' this when it takes the first entry.
            orders.Add("IsDefault", "DESC")
            orders.Add("ID", "DESC")

            serialEntitys = serialContext.List(filters, orders, Nothing)

            If IsNothing(serialEntitys) Then
                Return False

            Else

                If serialEntitys.Count = 0 Then
                    ' serie ba base de dados
                    Return False
                End If

                SerialDataSource = New Dictionary(Of String, SerialTable)
                ' In code mode every listed series is added, and serialDefault ends as the last
                ' one enumerated. Without a code a series is added only if it is active and has a
                ' line for TpDoc.
                For Each serialEntity As SerialTable In serialEntitys.Values
                    'serie ba base de dados

                    If String.IsNullOrWhiteSpace(code) Then
                        'locate serial; search for a serial that corresponds to the current date 
                        serialNow = If(serialEntity.GetDate(), Date.MinValue)

                        ' A series without a date stops the whole load with False, even if other
                        ' series would qualify.
                        If serialNow = Date.MinValue Then
                            'ERROR serial now
                            ' serie ba base de dados
                            Return False
                        End If

                        'change the end date to the last instant to give only one date to validate (before with the hours,minutes and seconds) 
                        serialEntity.EndDate = New DateTime(serialEntity.EndDate.Year, serialEntity.EndDate.Month, serialEntity.EndDate.Day, 23, 59, 59)

                        ' EndDate is moved to 23:59:59 of its day so the series stays valid
                        ' through its last day. Both comparisons are strict, so a date equal to
                        ' BeginDate counts as inactive. An ATCode is also required.
                        serialActive = (DateTime.Compare(serialEntity.BeginDate, serialNow) < 0) And
                                        (DateTime.Compare(serialEntity.EndDate, serialNow) > 0) And
                                        (Not IsNothing(serialEntity.ATCode))

                        If serialActive Then

                            'get first serial that has the current document type and is the default or  the only
                            'serial with the current document type
                            Dim serialDocTypes As Dictionary(Of String, SerialDocTypeTable)

                            ' A Nothing line list aborts the load. Otherwise the series is added
                            ' once, at its first active, not deleted line for TpDoc, keyed by its
                            ' ID.
                            serialDocTypes = serialEntity.GetLines()

                            If IsNothing(serialDocTypes) Then
                                ' serie ba base de dados 
                                Return False
                            End If

                            For Each serialDocType As SerialDocTypeTable In serialDocTypes.Values
                                If serialDocType.DocTypeID = Me.TpDoc And serialDocType.IsActive And Not serialDocType.IsDeleted Then

                                    'add serial on the first line of the doc type
                                    SerialDataSource.Add(serialEntity.ID, serialEntity)
                                    Exit For
                                End If
                            Next

                        End If


                    Else
                        'add on the last line
                        SerialDataSource.Add(serialEntity.ID, serialEntity)

                        'serial to add on the cmbSerial if you fecth a serial by a code
                        serialDefault = serialEntity
                    End If


                Next
            End If
        End If

        With Me.CmbSerial
            ' KeyValueDataSource exposes each series as Key (ID) and Value (Code), which is why
            ' DisplayMember is Value and ValueMember is Key.
            .DataSource = EntityContext(Of SerialTable).KeyValueDataSource(SerialDataSource, "ID", "Code", True)
            .DisplayMember = "Value"
            .ValueMember = "Key"

            ' When issuing, "Normal" selects the built series 0. Any other case selects the first
            ' entry, which by the query order is the default or newest series. An empty list
            ' selects nothing.
            If Me.EmitirCheckBox.Checked Then
                If code = "Normal" Then
                    .SelectedValue = 0
                Else
                    'select the first series added, because the data is ordered default first and then by most recent ID
                    For Each firstSerial As SerialTable In SerialDataSource.Values
                        .SelectedValue = firstSerial.ID
                        Exit For
                    Next
                End If


            Else
                If Not String.IsNullOrWhiteSpace(code) Then
                    ' In code mode serialDefault is always set here because an empty result
                    ' already returned False; it holds the last enumerated match.
                    .SelectedValue = serialDefault.ID

                Else
                    Dim serialEntit As SerialTable

                    ' In this pass the last series with IsDefault wins. The next pass overrides it
                    ' with any series whose TpDoc line is the default, and because Exit For leaves
                    ' only the inner loop, the last such series wins.
                    For Each serialEntit In SerialDataSource.Values
                        If serialEntit.IsDefault Then
                            Me.CmbSerial.SelectedValue = serialEntit.ID
                        End If
                    Next

                    For Each serialEntit In SerialDataSource.Values
                        Dim serialDocTypes As Dictionary(Of String, SerialDocTypeTable)

                        serialDocTypes = serialEntit.GetLines()

                        ' This False comes after the combo is bound, so the list stays shown with
                        ' whatever selection the earlier passes made.
                        If IsNothing(serialDocTypes) Then
                            ' serie ba base de dados 
                            Return False
                        End If

                        For Each serialDocType As SerialDocTypeTable In serialDocTypes.Values
                            If serialDocType.IsDefault And serialDocType.DocTypeID = Me.TpDoc And serialDocType.IsActive And Not serialDocType.IsDeleted Then
                                Me.CmbSerial.SelectedValue = serialEntit.ID
                                Exit For
                            End If
                        Next
                    Next
                End If


            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Chooses how to load the series combo from the current document row. Rows with no current
    ''' item or a DBNull Codigo get the active series for TpDoc, and issued documents get their own
    ''' series by code. Other documents get the active list, with their stored series selected when
    ''' it is listed. Nothing happens while _modelContext is Nothing.
    ''' </summary>
    Private Function SelectCmbSerialValue() As Object
        If Not IsNothing(Me._modelContext) Then

            If IsNothing(Me.DOCUMENTO_CBBindingSource.Current) Then
                Me.LoadCmbSerial()

            Else
                If IsDBNull(Me.DOCUMENTO_CBBindingSource.Current("Codigo")) Then
                    Me.LoadCmbSerial()

                Else
                    Dim doc As DocumentoCbTable
                    ' Codigo_Auto is read as text, converted to Long and used to load the document
                    ' through the model context.
                    Dim docID As Long = Me.DOCUMENTO_CBBindingSource.Current("Codigo_Auto").ToString

                    doc = New DocumentoCbTable(_modelContext, docID, Nothing)

                    ' If Refresh fails, only a warning is shown and the combo keeps its previous
                    ' content.
                    If Not doc.Refresh Then
                        BrirobexComponents.MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Else
                        If doc.Emitir Then
                            Dim serieCode As String = doc.Serie
                            ' Issued documents load series by code, so a series that is no longer
                            ' active still shows. A "Normal" series with EmitirCheckBox checked
                            ' shows the built year series.
                            Me.LoadCmbSerial(serieCode)

                        Else
                            Me.LoadCmbSerial()

                            'fetch serial value
                            If Not String.IsNullOrWhiteSpace(doc.Serie) Then
                                ' Items are the Key/Value entries bound by LoadCmbSerial, so Value
                                ' is the series code. If doc.Serie is not among the listed series,
                                ' the selection made by LoadCmbSerial stays.
                                For Each item As Object In Me.CmbSerial.Items
                                    If item.Value = doc.Serie Then
                                        Me.CmbSerial.SelectedValue = item.Key
                                    End If
                                Next
                            End If
                        End If
                    End If
                End If

            End If

        End If
    End Function

End Class
