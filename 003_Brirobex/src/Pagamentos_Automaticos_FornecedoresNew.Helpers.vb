Imports System.Data.SqlClient
Imports Brirobex.Model

' Form helpers of the supplier payments form (load, clear, remove, validate), written from
' their callers in the other pieces of this class.
Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

    ' Document type of a supplier payment (PGF), the same one GetSerialForPGF looks for.
    Private Const TipoDocumentoPagamentoFornecedor As Integer = 27

#Region "Load Control Struct"

    ''' <summary>
    ''' The list grids take their columns from the query results. The payment document grid is
    ''' unbound: VDesconto accepts a percentage text ("10%") that CellEndEdit turns into an amount.
    ''' "create" leaves VDesconto and Pagamento editable, "detail" shows a saved payment read-only.
    ''' </summary>
    Private Sub LoadControlStruct(ByVal control As Object, Optional ByVal parameters As Dictionary(Of String, Object) = Nothing)

        ' Dispatch is by the control's Name compared with each known control's name, and a control
        ' that matches no case is left untouched; because control is typed Object, control.Name is
        ' resolved late-bound at run time.
        Select Case control.Name

            Case CmbPagamentosMesesFilter.Name, CmbPagamentosAnosFilter.Name
                ' DropDownList stops free typing, so the month and year filters can only hold the
                ' items LoadControlData adds, which is what lets LoadFormData select them by
                ' index.
                CType(control, ToolStripComboBox).DropDownStyle = ComboBoxStyle.DropDownList

            Case CmbPagamentoDocumentoBanco.Name
                CmbPagamentoDocumentoBanco.DropDownStyle = ComboBoxStyle.DropDownList

            Case DgvPagamentos.Name, DgvFornecedores.Name, DgvFornecedorDocumentos.Name
                ' Clearing the columns before turning AutoGenerateColumns on lets each DataSource
                ' assignment in LoadControlData rebuild the columns from that table's schema, so a
                ' list never keeps columns from an earlier query.
                Dim grid As DataGridView = CType(control, DataGridView)
                grid.Columns.Clear()
                grid.AutoGenerateColumns = True
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                ' Several documents can be picked before Compute; the other lists pick one row.
                grid.MultiSelect = (control Is DgvFornecedorDocumentos)

            Case DgvPagamentoDocumentos.Name
                ' Without parameters, or without a "type" key, the grid is built read-only, the
                ' same as "detail": {"type": "create"} gives editable True, while {"type":
                ' "detail"} or Nothing gives False.
                Dim editable As Boolean = False
                If Not IsNothing(parameters) AndAlso parameters.ContainsKey("type") Then
                    editable = (CStr(parameters("type")) = "create")
                End If

                ' Clearing first matters because this case can run more than once; without it, a
                ' second call would append another eleven columns after the first eleven.
                DgvPagamentoDocumentos.Columns.Clear()
                ' The grid is unbound: LoadNewPagamentoData and LoadPagamentoData add rows with
                ' Rows.Add by position, so the order of the eleven columns below must match the
                ' order of the eleven values they pass.
                DgvPagamentoDocumentos.AutoGenerateColumns = False
                DgvPagamentoDocumentos.ReadOnly = Not editable
                ' The first three columns are hidden and read-only; they carry the document key,
                ' its type and its down-payment id alongside each visible row.
                AddPagamentoDocumentoColumn("Codigo_Auto", "Id", False, True)
                AddPagamentoDocumentoColumn("Tipo_Doc", "Tipo", False, True)
                AddPagamentoDocumentoColumn("DownPaymentHeaderID", "Adiantamento", False, True)
                AddPagamentoDocumentoColumn("Codigo", "Documento", True, True)
                AddPagamentoDocumentoColumn("DataEmissao", "Data", True, True)
                AddPagamentoDocumentoColumn("ValorTotal", "Valor", True, True)
                AddPagamentoDocumentoColumn("GrandTotal", "Total", True, True)
                AddPagamentoDocumentoColumn("VPendente", "Pendente", True, True)
                ' In create mode only VDesconto and Pagamento get readOnly False; every other
                ' column stays read-only even though the grid itself is then editable.
                AddPagamentoDocumentoColumn("VDesconto", "Desconto", True, Not editable)
                AddPagamentoDocumentoColumn("Pagamento", "Pagamento", True, Not editable)
                AddPagamentoDocumentoColumn("VPagar", "Por Pagar", True, True)

        End Select

    End Sub

    ''' <summary>
    ''' Each column gets a Name so cells can be read by column name; NotSortable keeps rows in the
    ''' order they were added, since clicking a header cannot reorder them.
    ''' </summary>
    Private Sub AddPagamentoDocumentoColumn(ByVal name As String, ByVal header As String, ByVal visible As Boolean, ByVal [readOnly] As Boolean)
        Dim column As New DataGridViewTextBoxColumn()
        column.Name = name
        column.HeaderText = header
        column.Visible = visible
        column.ReadOnly = [readOnly]
        column.SortMode = DataGridViewColumnSortMode.NotSortable
        DgvPagamentoDocumentos.Columns.Add(column)
    End Sub

#End Region

#Region "Clear / Load Form Data"

    ''' <summary>
    ''' Empties the detail fields and the running totals. With init, the filter lists, the bank
    ''' list and the cached company data are dropped as well.
    ''' </summary>
    Private Sub ClearFormData(Optional ByVal init As Boolean = False)

        ' Clearing the items and setting the cached lists to Nothing means LoadData and
        ' LoadControlData must run again before the filters or the bank list are usable.
        If init Then
            CmbPagamentosMesesFilter.Items.Clear()
            CmbPagamentosAnosFilter.Items.Clear()
            CmbPagamentoDocumentoBanco.Items.Clear()
            _anosFilter = Nothing
            _mesesFilter = Nothing
            _bancosDataTable = Nothing
            _empresa = Nothing
            _tipoMoeda = Nothing
            _tipoDocumento = Nothing
            _pagamentosFilterText = Nothing
            _fornecedoresFilterText = Nothing
            DgvPagamentos.DataSource = Nothing
            DgvFornecedores.DataSource = Nothing
        End If

        ' These run on every clear: the supplier documents are bound, so their DataSource is
        ' dropped, while the payment grid is unbound and needs Rows.Clear.
        DgvFornecedorDocumentos.DataSource = Nothing
        DgvPagamentoDocumentos.Rows.Clear()

        TxtPagamentoCodigo.Text = ""
        TxtPagamentoEntidadeCodigo.Text = ""
        TxtPagamentoEntidadeNome.Text = ""
        ' The date pickers always hold a value, so they are reset to the current date and time
        ' rather than left blank.
        DtpPagamentoDataEmissao.Value = Now
        TxtPagamentoDocumentoCodigo.Text = ""
        DtpPagamentoDocumentoData.Value = Now
        TxtPagamentoTransferenciaNib.Text = ""
        TxtPagamentoDescricao.Text = ""
        TxtPagamentoValor.Text = ""
        TxtPagamentoCredito.Text = ""
        TxtPagamentoValorAtribuido.Text = ""
        TxtPagamentoValorNaoAtribuido.Text = ""
        TxtPagamentoDescontos.Text = ""
        TxtPagamentoCriado.Text = ""
        TxtPagamentoModificado.Text = ""
        ' Format(0.0, "0.00") renders zero with two decimals using the current culture's decimal
        ' separator.
        LblFornecedorDividaValue.Text = Format(0.0, "0.00")
        LblDocumentoDividaValue.Text = Format(0.0, "0.00")
        LblDocumentoDividaPercentValue.Text = "0%"

        ' LoadNewPagamentoData relies on this reset. It calls ClearFormData and then reads
        ' _documentosValorNaoAtribuido and _pagamentoValor, which are 0 at that point.
        ' _fornecedorCredito is not reset here, so it carries over into the new payment.
        _fornecedorDivida = 0
        _fornecedorDividaDocumento = 0
        _fornecedorDividaPercentDocumento = 0
        _pagamentoValor = 0
        _pagamentoValorAtribuido = 0
        _pagamentoValorNaoAtribuido = 0
        _pagamentoDescontos = 0
        _documentosValorNaoAtribuido = 0
        _pagamentoValorExtenso = Nothing

    End Sub

    ''' <summary>
    ''' With init, it reads the company, currency, document type, bank list and filter lists, then
    ''' the first payment list. Otherwise it refreshes what the current mode shows: the payment
    ''' list (Master), the supplier list (Transition) or the payment being made or viewed (Detail).
    ''' </summary>
    Private Function LoadFormData(Optional ByVal init As Boolean = False) As Boolean

        ' The init branch returns as soon as the filters are selected; it does not call
        ' LoadPagamentos itself.
        If init Then

            ' Clearing first means a failed LoadData leaves no stale company, bank list or filters
            ' from an earlier load.
            ClearFormData(True)

            If Not LoadData() Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler dados de configuração!")
                BrirobexComponents.MessageBox.Show("Erro ao ler dados de configuração!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' These calls must come after LoadData, because LoadControlData reads _mesesFilter,
            ' _anosFilter and _bancosDataTable, which LoadData has just filled.
            LoadControlData(CmbPagamentosMesesFilter, Nothing)
            LoadControlData(CmbPagamentosAnosFilter, Nothing)
            LoadControlData(CmbPagamentoDocumentoBanco, Nothing)

            _pagamentosFilterText = ""
            _pagamentosFilterAno = Year(Now)
            _pagamentosFilterMes = Month(Now)
            CmbPagamentosMesesFilter.SelectedIndex = _pagamentosFilterMes
            ' LoadData always puts the current year first in _anosFilter, so IndexOf finds it; the
            ' year is converted to a string because the items are strings.
            CmbPagamentosAnosFilter.SelectedIndex = CmbPagamentosAnosFilter.Items.IndexOf(_pagamentosFilterAno.ToString())

            Return True

        End If

        Select Case _formMode

            Case FormModeEnum.Master
                ClearFormData(False)
                ' ClearFormData(True) leaves the filter text Nothing, so it becomes "" before it
                ' is passed to LoadPagamentos.
                If IsNothing(_pagamentosFilterText) Then _pagamentosFilterText = ""
                _pagamentoAutoFornCbDataTable = LoadPagamentos(_pagamentosFilterText, _pagamentosFilterAno, _pagamentosFilterMes)
                If IsNothing(_pagamentoAutoFornCbDataTable) Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler pagamentos!")
                    BrirobexComponents.MessageBox.Show("Erro ao ler pagamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                LoadControlData(DgvPagamentos, Nothing)

            Case FormModeEnum.Transition
                ClearFormData(False)
                ' Dropping the supplier and its document list forces a new supplier choice before
                ' the form can go on to Detail mode.
                _fornecedor = Nothing
                _documentoCbPorLiquidarList = Nothing
                ' The search box is read only when no filter text is cached; after that, later
                ' Transition loads reuse the stored text until it is set to Nothing again.
                If IsNothing(_fornecedoresFilterText) Then _fornecedoresFilterText = TxtFornecedoresFind.Text.Trim()
                _fornecedoresDataTable = LoadFornecedores(_fornecedoresFilterText)
                If IsNothing(_fornecedoresDataTable) Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler fornecedores!")
                    BrirobexComponents.MessageBox.Show("Erro ao ler fornecedores!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                LoadControlData(DgvFornecedores, Nothing)

            Case FormModeEnum.Detail
                ' _pagamentoAutoFornCb being Nothing marks a new payment. Both loaders clear the
                ' form themselves, so this branch does not call ClearFormData.
                If IsNothing(_pagamentoAutoFornCb) Then
                    LoadNewPagamentoData()
                Else
                    If Not LoadPagamentoData() Then Return False
                End If

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Company, currency and payment document type are needed to save and print. The bank list
    ''' starts with an empty entry: index 0 means no bank.
    ''' </summary>
    Private Function LoadData() As Boolean

        ' The filter arguments are all Nothing, and the last entry of the returned dictionary is
        ' taken as the company; an empty result fails the configuration load.
        Dim empresas As Dictionary(Of String, EmpresaTable) = New EntityContext(Of EmpresaTable)(_modelContext, New EmpresaTable(_modelContext, Nothing, Nothing)).List(Nothing, Nothing, Nothing)
        If IsNothing(empresas) OrElse empresas.Count = 0 Then Return False
        _empresa = empresas.Values.Last

        ' Each required item returns False on failure, and LoadFormData then reports a
        ' configuration error.
        _tipoMoeda = _empresa.GetTipoMoeda()
        If IsNothing(_tipoMoeda) Then Return False

        ' The document type row is fetched by key TipoDocumentoPagamentoFornecedor through
        ' Refresh, and a failed Refresh aborts the load.
        _tipoDocumento = New TiposDocumentosTable(_modelContext, TipoDocumentoPagamentoFornecedor, Nothing)
        If Not _tipoDocumento.Refresh() Then Return False

        Dim success As Boolean
        ' ExecuteReader reports its outcome through the ByRef success flag; on failure, the
        ' context's LastException is logged and False is returned.
        _bancosDataTable = _modelContext.ExecuteReader("SELECT Nome FROM BANCOS WHERE Activo = 1 ORDER BY Nome", New Dictionary(Of SqlParameter, Object), success)
        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' auxpagamento is built only to supply TableName after Init, so the year query reads the
        ' payment header's own table.
        Dim auxpagamento As New PagamentoAutoFornCbTable(_modelContext, Nothing, Nothing)
        auxpagamento.Init()
        Dim anos As DataTable = _modelContext.ExecuteReader("SELECT DISTINCT YEAR(Data_Emissao) AS Ano FROM " & auxpagamento.TableName & " WHERE Data_Emissao IS NOT NULL ORDER BY Ano DESC", New Dictionary(Of SqlParameter, Object), success)
        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        ' The current year goes in first even when no payment exists yet. Distinct years from the
        ' query follow in descending order, skipping NULLs and repeats: with current year Y and
        ' stored years Y and Y−1, the list becomes {Y, Y−1}.
        Dim anosList As New List(Of String) From {Year(Now).ToString()}
        For Each row As DataRow In anos.Rows
            If Not IsDBNull(row("Ano")) AndAlso Not anosList.Contains(CStr(row("Ano"))) Then anosList.Add(CStr(row("Ano")))
        Next
        _anosFilter = anosList.ToArray()

        ' The month filter is read by index: 0 is every month, 1 to 12 are January to December.
        _mesesFilter = New String() {"Todos", "Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"}

        Return True

    End Function

    ''' <summary>
    ''' A new payment to _fornecedor: every selected document starts with nothing paid and no
    ''' discount, and the supplier's credit is the first unassigned value.
    ''' </summary>
    Private Sub LoadNewPagamentoData()

        ' ClearFormData resets the running totals but not _fornecedorCredito, so the credit found
        ' before entering Detail mode is still available below.
        ClearFormData(False)

        TxtPagamentoEntidadeCodigo.Text = _fornecedor.Codigo_Manual
        TxtPagamentoEntidadeNome.Text = _fornecedor.Nome
        RadPagamentoTipoNumerario.Checked = True

        ' After the clear, the last two terms are 0, so the unassigned value equals the supplier's
        ' credit: a credit of 150.00 gives 150.00 unassigned.
        _pagamentoValorNaoAtribuido = _fornecedorCredito + _documentosValorNaoAtribuido + _pagamentoValor

        For Each documento As DocumentoCbTable In _documentoCbPorLiquidarList.Values
            ' Values follow the column order. Discount and payment start at 0D, and Por Pagar
            ' starts at the full pending value: a pending 80.00 gives 0, 0 and 80.00.
            DgvPagamentoDocumentos.Rows.Add(documento.Codigo_Auto, documento.Tipo_Doc, documento.DownPaymentHeaderID,
                                            documento.Codigo, documento.DataEmissao, documento.ValorTotal, documento.GrandTotal,
                                            documento.VPendente, 0D, 0D, documento.VPendente)
        Next

        TxtPagamentoCredito.Text = Format(_fornecedorCredito, "0.00")
        TxtPagamentoValor.Text = Format(_pagamentoValor, "0.00")
        TxtPagamentoValorAtribuido.Text = Format(_pagamentoValorAtribuido, "0.00")
        TxtPagamentoValorNaoAtribuido.Text = Format(_pagamentoValorNaoAtribuido, "0.00")
        TxtPagamentoDescontos.Text = Format(_pagamentoDescontos, "0.00")
        BtnToolbarSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Shows a saved payment and its lines as SaveControlData wrote them.
    ''' </summary>
    Private Function LoadPagamentoData() As Boolean

        ClearFormData(False)

        ' The lines are read before any field is filled; on failure the form stays cleared and
        ' False is returned.
        _pagamentoAutoFornLnList = _pagamentoAutoFornCb.GetLines()
        If IsNothing(_pagamentoAutoFornLnList) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler linhas de pagamento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler linhas de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        With _pagamentoAutoFornCb
            TxtPagamentoCodigo.Text = .Codigo
            TxtPagamentoEntidadeCodigo.Text = .Cod_Fornecedor
            TxtPagamentoEntidadeNome.Text = .Nome_Fornecedor
            If .Data_Emissao.HasValue Then DtpPagamentoDataEmissao.Value = .Data_Emissao.Value
            ' Each payment-type flag is a nullable Boolean, and Nothing counts as unchecked.
            RadPagamentoTipoNumerario.Checked = If(.Numerario, False)
            RadPagamentoTipoCheque.Checked = If(.Cheque, False)
            RadPagamentoTipoTransferencia.Checked = If(.Transferencia, False)
            RadPagamentoTipoLetra.Checked = If(.Letras, False)
            RadPagamentoTipoDebitoConta.Checked = If(.Debito, False)
            RadPagamentoTipoEncontroContas.Checked = If(.ENCCONTAS, False)
            RadPagamentoTipoConta.Checked = If(.PgPConta, False)
            RadPagamentoTipoMultibanco.Checked = If(.Multibanco, False)
            TxtPagamentoDocumentoCodigo.Text = .Num_Cheque
            If .DataCheque.HasValue Then DtpPagamentoDocumentoData.Value = .DataCheque.Value
            ' A saved bank that is not among the active banks listed falls back to the blank entry
            ' at index 0.
            If Not IsNothing(.Banco) AndAlso CmbPagamentoDocumentoBanco.Items.Contains(.Banco) Then
                CmbPagamentoDocumentoBanco.SelectedItem = .Banco
            ElseIf CmbPagamentoDocumentoBanco.Items.Count > 0 Then
                CmbPagamentoDocumentoBanco.SelectedIndex = 0
            End If
            TxtPagamentoTransferenciaNib.Text = .Num_Conta_Trf
            TxtPagamentoDescricao.Text = .Cod_Letra
            ' Nullable amounts default to 0. The saved Credito fills the unassigned value, while
            ' CreditoAnterior fills the supplier's credit.
            _pagamentoValor = If(.Valor_Pagamento, 0D)
            _fornecedorCredito = If(.CreditoAnterior, 0D)
            _pagamentoValorAtribuido = If(.VAtribuido, 0D)
            _pagamentoValorNaoAtribuido = If(.Credito, 0D)
            _pagamentoDescontos = If(.Desconto, 0D)
            TxtPagamentoCriado.Text = .Criado
            TxtPagamentoModificado.Text = .Modificado
        End With

        For Each linha As PagamentoAutoFornLnTable In _pagamentoAutoFornLnList.Values
            ' Saved lines have no document type or down-payment id, so those hidden cells get
            ' Nothing; Valor_Recibo fills both the Valor and Total columns.
            DgvPagamentoDocumentos.Rows.Add(linha.Codigo_Auto, Nothing, Nothing, linha.Cod_Recibo, linha.Data_Pagamento,
                                            linha.Valor_Recibo, linha.Valor_Recibo, linha.VPendente, linha.VDesconto,
                                            linha.VPago, linha.VRemanescente)
        Next

        TxtPagamentoValor.Text = Format(_pagamentoValor, "0.00")
        TxtPagamentoCredito.Text = Format(_fornecedorCredito, "0.00")
        TxtPagamentoValorAtribuido.Text = Format(_pagamentoValorAtribuido, "0.00")
        TxtPagamentoValorNaoAtribuido.Text = Format(_pagamentoValorNaoAtribuido, "0.00")
        TxtPagamentoDescontos.Text = Format(_pagamentoDescontos, "0.00")
        BtnToolbarSave.Enabled = True

        Return True

    End Function

    ''' <summary>
    ''' Pushes the cached lists into one control. Filling the supplier documents also sums the
    ''' supplier's debt into _fornecedorDivida.
    ''' </summary>
    Private Sub LoadControlData(ByVal control As Object, Optional ByVal parameters As Dictionary(Of String, Object) = Nothing)

        Select Case control.Name

            Case CmbPagamentosMesesFilter.Name
                CmbPagamentosMesesFilter.Items.Clear()
                CmbPagamentosMesesFilter.Items.AddRange(_mesesFilter)

            Case CmbPagamentosAnosFilter.Name
                CmbPagamentosAnosFilter.Items.Clear()
                CmbPagamentosAnosFilter.Items.AddRange(_anosFilter)

            Case CmbPagamentoDocumentoBanco.Name
                CmbPagamentoDocumentoBanco.Items.Clear()
                ' The blank first item lets index 0 stand for no bank, and LoadPagamentoData falls
                ' back to it.
                CmbPagamentoDocumentoBanco.Items.Add("")
                For Each row As DataRow In _bancosDataTable.Rows
                    CmbPagamentoDocumentoBanco.Items.Add(CStr(row("Nome")))
                Next
                CmbPagamentoDocumentoBanco.SelectedIndex = 0

            Case DgvPagamentos.Name
                DgvPagamentos.DataSource = _pagamentoAutoFornCbDataTable
                ' The Contains check guards against the query result having no Codigo_Auto column,
                ' since indexing a missing column by name would throw.
                If DgvPagamentos.Columns.Contains("Codigo_Auto") Then DgvPagamentos.Columns("Codigo_Auto").Visible = False

            Case DgvFornecedores.Name
                DgvFornecedores.DataSource = _fornecedoresDataTable

            Case DgvFornecedorDocumentos.Name
                ' Building the table by hand fixes its columns and types, so a missing emission
                ' date becomes DBNull and null amounts become 0.
                Dim documentos As New DataTable()
                documentos.Columns.Add("Codigo_Auto", GetType(Long))
                documentos.Columns.Add("Codigo", GetType(String))
                documentos.Columns.Add("DataEmissao", GetType(Date))
                documentos.Columns.Add("GrandTotal", GetType(Decimal))
                documentos.Columns.Add("VPendente", GetType(Decimal))
                ' The debt is reset before the loop so that reloading does not add to an earlier
                ' sum: pending values of 100.00 and Nothing give 100.00.
                _fornecedorDivida = 0
                For Each documento As DocumentoCbTable In _documentoCbPorLiquidarList.Values
                    documentos.Rows.Add(documento.Codigo_Auto, documento.Codigo,
                                        If(documento.DataEmissao.HasValue, CObj(documento.DataEmissao.Value), DBNull.Value),
                                        If(documento.GrandTotal, 0D), If(documento.VPendente, 0D))
                    _fornecedorDivida += If(documento.VPendente, 0D)
                Next
                DgvFornecedorDocumentos.DataSource = documentos
                ' The key column exists only after the DataSource assignment auto-generates it, so
                ' it is hidden afterwards.
                DgvFornecedorDocumentos.Columns("Codigo_Auto").Visible = False
                ' ClearSelection leaves no document picked by default, so the user must choose the
                ' documents explicitly.
                DgvFornecedorDocumentos.ClearSelection()

        End Select

    End Sub

#End Region

#Region "Validate"

    ''' <summary>
    ''' Runs inside the save transaction: every document on the payment is read again and must
    ''' still be unsettled with the pending value it had when it was listed. Otherwise someone
    ''' else changed it meanwhile, the transaction is rolled back and False is returned.
    ''' </summary>
    Private Function ValidateDatabaseChanges() As Boolean

        ' The loop stops at the first changed document: it rolls back, logs the change, warns the
        ' user and returns False without checking the rest.
        For Each documento As DocumentoCbTable In _documentoCbPorLiquidarList.Values
            Dim atual As New DocumentoCbTable(_modelContext, documento.Codigo_Auto, Nothing)
            ' Any one condition fails the check: the re-read fails, the document is now settled,
            ' or its pending value differs. Null pending counts as 0 on both sides, so a document
            ' listed at 50.00 and now at 30.00 fails.
            If Not atual.Refresh() OrElse If(atual.Liquidado, False) OrElse If(atual.VPendente, 0D) <> If(documento.VPendente, 0D) Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O documento " & documento.Codigo & " foi alterado entretanto!")
                BrirobexComponents.MessageBox.Show("O documento " & documento.Codigo & " foi alterado entretanto! Volte a calcular o pagamento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' TstPagamentos is enabled again before returning False, after the rollback and
                ' the warning.
                TstPagamentos.Enabled = True
                Return False
            End If
        Next

        Return True

    End Function

#End Region

End Class
