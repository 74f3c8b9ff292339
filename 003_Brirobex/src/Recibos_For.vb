' Maintains receipt headers (RECIBOS_FOR_CB) and their payment lines (RECIBOS_FOR_LN) in one form.
' Receipts can be filtered by year and month or by a text search. Double-clicking a receipt swaps
' the list panel for the editing view and disables closing until the header is saved or cancelled.
' Inside the editor, payment lines are added or edited with ToolStripButton2, saved with
' ToolStripButton3, cancelled with ToolStripButton4 and deleted with ToolStripButton8. Saving a
' new line takes its code from the header's NREC counter through GetNR and UpdateNR, recomputes
' the debt and marks the receipt paid at zero. Printing loads a FastReport template for one
' record, labels reprints from the RPrinted flag, and sets that flag after a confirmed print.
Imports BrirobexDXF
Imports BrirobexDXFLib
Imports BrirobexInternetServices
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO.File
Imports QRCoder
Imports System.Drawing.Imaging
Imports bse.Windows.Forms
Imports FastReport
Imports FastReport.Utils
Imports FastReport.Export.Pdf
Imports System.Drawing.Printing
Public Class Recibos_For
    Dim SimbMoeda As String = Get_Simbolo_Moeda()
    ''' <summary>
    ''' Single FastReport instance shared by Print_Recibo and Imprime_Recibos. Print_Recibo loads
    ''' the template and sets its query, and Imprime_Recibos prints whatever was last loaded, so
    ''' Print_Recibo must run first.
    ''' </summary>
    Dim report As New FastReport.Report
    ''' <summary>
    ''' Last state passed to EnableCloseButton. It is False while a receipt is open for editing and
    ''' True once the list is shown again.
    ''' </summary>
    Dim m_blnCloseEnabled As Boolean

    ''' <summary>
    ''' Result of the last amount check in ValorTextBox_TextChanged; ToolStripButton3 refuses to
    ''' save a payment while it is False. It starts False, so the first payment of a session can be
    ''' saved only after its amount has been typed.
    ''' </summary>
    Dim Sucesso As Boolean = False
    ''' <summary>
    ''' True while a payment line is being entered or edited. Only then does
    ''' ValorTextBox_TextChanged check the amount, so a value bound into the box while browsing
    ''' triggers no check.
    ''' </summary>
    Dim FielsdEdit As Boolean = False

    ''' <summary>
    ''' Set when ToolStripButton2 adds a line. ToolStripButton3 reads it so that only a new line
    ''' gets a code from the NREC counter, then clears it.
    ''' </summary>
    Dim NewPagamento As Boolean = False
    ''' <summary>
    ''' Query text built in Print_Recibo and assigned to the report's data source, restricting it to
    ''' the one header or payment line being printed.
    ''' </summary>
    Dim strSQL As String
    Dim strSQL2 As String
    Dim CodOrdem As String

    Dim NotPrinted As String
    Dim NoPrint As Boolean
    Dim NoPrint2 As Boolean
    Dim NewReg As Boolean

    ''' <summary>
    ''' Outcome of the last delete in Apaga_Sub_Recibo; the NREC counter is lowered only when it is
    ''' True.
    ''' </summary>
    Dim DelSR As Boolean = False

    ''' <summary>
    ''' Lists each distinct emission year after a leading '+' entry, which every filter in this form
    ''' treats as all years. The years pass through the DGAnosMeses grid before being copied into
    ''' cboAnos.
    ''' </summary>
    Private Sub Preenche_cbo_Anos_Meses()
        Dim i As Integer
        Dim cs As String = My.Settings.BrirobexConnectionString
        Dim cn As New SqlConnection(cs)

        Dim cmd As New SqlDataAdapter("SELECT DISTINCT YEAR(DATA_EMISSAO) FROM RECIBOS_FOR_CB ORDER BY YEAR(DATA_EMISSAO)", cn)
        Dim ds As New DataSet
        cmd.Fill(ds, "RECIBOS_FOR_CB")

        DGAnosMeses.DataSource = ds.Tables("RECIBOS_FOR_CB")

        cboAnos.Items.Add("+")

        For i = 0 To DGAnosMeses.RowCount - 1
            cboAnos.Items.Add(DGAnosMeses.Rows(i).Cells(0).Value.ToString)
        Next i
        ' Years come in ascending order, so the last item is the latest year; with no receipts
        ' only '+' remains and is selected. Changing SelectedIndex raises
        ' cboAnos_SelectedIndexChanged, which reloads the receipt grid.
        cboAnos.SelectedIndex = cboAnos.Items.Count - 1

        ' Every filter sends cboMeses.SelectedIndex as the month number, so in March index 3 is
        ' selected and later passed on as 3.
        cboMeses.SelectedIndex = Today.Month

    End Sub

    ''' <summary>
    ''' Saves the open receipt header after checking the discount and refreshing the grand total and
    ''' the debt from the payment lines. A rejected discount leaves the handler before EndEdit, so
    ''' nothing is written in that case.
    ''' </summary>
    Private Sub RECIBOS_FOR_CBBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RECIBOS_FOR_CBBindingNavigatorSaveItem.Click

        ' Validate commits the focused control's pending value to its binding before the fields
        ' below are read.
        Me.Validate()

        Dim Codigo As String = CodigoTextBox.Text

        ' The picker is disabled and its value is set by the code when the last payment settles
        ' the receipt. WriteValue pushes that value into the row before EndEdit, so it gets saved.
        Data_PagoDateTimePicker.DataBindings(0).WriteValue()

        'Verifica se há valor no campo "desconto"
        If DescontoTextBox.Text.Length = 0 Then
            ' An empty discount becomes 0 so that the comparison and the arithmetic below read a
            ' number.
            DescontoTextBox.Text = 0
        End If

        ' Val reads only a point as the decimal separator, whatever the culture, hence the
        ' comma-to-point replace. Example: a discount of 120,00 on a total of 100,00 is rejected,
        ' reset to 0, and the grand total goes back to the full total.
        If Val(DescontoTextBox.Text.Replace(",", ".")) > Val(Valor_TotalTextBox.Text.Replace(",", ".")) Then
            DescontoTextBox.Text = 0
            GrandTotalTextBox.Text = Valor_TotalTextBox.Text
            BrirobexComponents.MessageBox.Show("O valor do desconto nao pode ser superior ao valor a pagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' Grand total is total minus discount, rounded to two places away from zero and shown
            ' with a comma: 100,50 minus 10,25 gives 90.25, shown as 90,25.
            GrandTotalTextBox.Text = Math.Round(Val(Valor_TotalTextBox.Text.Replace(",", ".")) - Val(DescontoTextBox.Text.Replace(",", ".")), 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            Dim Valor_Pagamentos As Double = 0
            ' Sums the Valor cell of each row shown in the payment grid; these are the payments
            ' already recorded against the receipt.
            For i As Integer = 0 To RECIBOS_FOR_LNDataGridView.RowCount - 1
                Valor_Pagamentos = Valor_Pagamentos + RECIBOS_FOR_LNDataGridView.Rows(i).Cells("Valor").Value
            Next

            ' Debt is total minus discount minus payments. With the figures above and 30,00
            ' already paid, 90.25 minus 30 gives 60,25.
            Valor_DividaTextBox.Text = Math.Round(Val(Valor_TotalTextBox.Text.Replace(",", ".")) - Val(DescontoTextBox.Text.Replace(",", ".")) - Valor_Pagamentos, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        End If

        ' EndEdit commits the bound row to the dataset and Update then writes it to
        ' RECIBOS_FOR_CB. Without EndEdit the edits would still be pending on the row and Update
        ' would not send them.
        Me.RECIBOS_FOR_CBBindingSource.EndEdit()
        Me.RECIBOS_FOR_CBTableAdapter.Update(BrirobexDataSet.RECIBOS_FOR_CB)
        ' Returns to the list view: the refresh button, the list panel and the close button come
        ' back, undoing what the double-click handlers disabled.
        ToolStripButton5.Enabled = True
        Panel1.Visible = True
        m_blnCloseEnabled = True
        EnableCloseButton(Me.Handle.ToInt32, m_blnCloseEnabled)
    End Sub

    ''' <summary>
    ''' Logs the closing user, date, time and form caption before the form goes away.
    ''' </summary>
    Private Sub Recibos_For_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub Recibos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Widens the toolbar text boxes before anything is loaded.
        ToolStripTextBoxes.Widen(Me)
        MyBase.WindowState = FormWindowState.Normal
        Principal.Refresh()
        ' The year and month lists are filled first because the receipt query below is filtered by
        ' their selections.
        Preenche_cbo_Anos_Meses()
        ' The list panel fills the form. Hiding it on double click and showing it on save or
        ' cancel is how the code switches between the list and the editing view.
        Panel1.Dock = DockStyle.Fill
        Me.ABRVDOCSTableAdapter.Fill(Me.BrirobexDataSet.ABRVDOCS)

        'CARREGA O ANO CORRENTE NA LISTA DE ANOS
        Me.RECIBOS_FOR_CBTableAdapter.FillByAno_e_Mes(Me.BrirobexDataSet.RECIBOS_FOR_CB, cboMeses.SelectedIndex.ToString, cboAnos.Text)

        'Carrega os pagamentos
        Me.RECIBOS_FOR_LNTableAdapter.Fill(Me.BrirobexDataSet.RECIBOS_FOR_LN)
        ' All payment lines are loaded here, not only those of the receipts shown in the list.
        m_blnCloseEnabled = True
        EnableCloseButton(Me.Handle.ToInt32, m_blnCloseEnabled)
    End Sub

    ''' <summary>
    ''' Cancels edits to the open receipt and returns to the list, restoring the controls that the
    ''' double-click handlers disabled.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.RECIBOS_FOR_CBBindingSource.CancelEdit()
        Panel1.Visible = True
        ToolStripButton5.Enabled = True
        m_blnCloseEnabled = True
        EnableCloseButton(Me.Handle.ToInt32, m_blnCloseEnabled)
    End Sub

    ''' <summary>
    ''' Opens the current receipt for editing. With the close button disabled, the form cannot be
    ''' closed through it while the header may hold unsaved edits; save or cancel enables it again.
    ''' </summary>
    Private Sub RECIBOS_FOR_CBDataGridView_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RECIBOS_FOR_CBDataGridView.CellContentDoubleClick
        Panel1.Visible = False
        ToolStripButton5.Enabled = False
        m_blnCloseEnabled = False
        EnableCloseButton(Me.Handle.ToInt32, m_blnCloseEnabled)
    End Sub

    ''' <summary>
    ''' Does the same as the content double-click handler. A double click on cell content can raise
    ''' both, which is harmless because each only sets the same state.
    ''' </summary>
    Private Sub RECIBOS_FOR_CBDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RECIBOS_FOR_CBDataGridView.CellDoubleClick
        Panel1.Visible = False
        ToolStripButton5.Enabled = False
        m_blnCloseEnabled = False
        EnableCloseButton(Me.Handle.ToInt32, m_blnCloseEnabled)
    End Sub

    ''' <summary>
    ''' Gives each receipt row a status icon: ok.png when Recpago is true; otherwise red.png when
    ''' Data_Pagamento is set and earlier than today, else idle.png. Example: an unpaid receipt due
    ''' yesterday shows red, while one due today or with no date shows idle. Each image is read
    ''' again from the imagens folder under the application directory on every binding.
    ''' </summary>
    Private Sub RECIBOS_FOR_CBDataGridView_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles RECIBOS_FOR_CBDataGridView.DataBindingComplete
        Dim i As Integer
        For i = 0 To RECIBOS_FOR_CBDataGridView.RowCount - 1
            If RECIBOS_FOR_CBDataGridView.Rows(i).Cells("Recpago").Value = True Then
                RECIBOS_FOR_CBDataGridView.Rows(i).Cells("Estado").Value = Image.FromFile(IO.Path.Combine(Application.StartupPath, "imagens", "ok.png"))
            Else
                ' IsDBNull is tested first, and AndAlso stops there, so a missing date is never
                ' compared with today.
                If Not IsDBNull(RECIBOS_FOR_CBDataGridView.Rows(i).Cells("Data_Pagamento").Value) AndAlso RECIBOS_FOR_CBDataGridView.Rows(i).Cells("Data_Pagamento").Value < Date.Today Then
                    RECIBOS_FOR_CBDataGridView.Rows(i).Cells("Estado").Value = Image.FromFile(IO.Path.Combine(Application.StartupPath, "imagens", "red.png"))
                Else
                    RECIBOS_FOR_CBDataGridView.Rows(i).Cells("Estado").Value = Image.FromFile(IO.Path.Combine(Application.StartupPath, "imagens", "idle.png"))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts a new payment line unless the receipt is already marked paid.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If Me.PagoRadioButton.Checked = False Then
            Me.RECIBOS_FOR_LNDataGridView.Visible = False
            ' The row added here is committed by ToolStripButton3 or discarded by
            ' ToolStripButton4; the line grid stays hidden until one of them runs.
            Me.RECIBOS_FOR_LNBindingSource.AddNew()
            Me.Data_PagoDateTimePicker1.Value = DateTime.Now.Date
            Me.ToolStripButton3.Enabled = True
            Me.ToolStripButton4.Enabled = True
            ' Marks the line as new so that its save allocates a code, and turns on amount
            ' checking for ValorTextBox.
            Me.NewPagamento = True
            FielsdEdit = True
            Me.ValorTextBox.Focus()
        Else
            BrirobexComponents.MessageBox.Show("Não pode efectuar pagamentos em recibos pagos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Saves the payment line being edited and gives a new line its code. It then recalculates the
    ''' debt from all lines and marks the receipt paid when nothing is left.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Dim Valor_Pagamentos As Double = 0
        'Valida valor
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Pagamento cancelado!" & Chr(13) & Chr(10) & "Por favor verifique os valores do pagamento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ValorTextBox.BackColor = Color.White
            Exit Sub
        End If

        Me.ToolStripButton3.Enabled = False
        Me.ToolStripButton4.Enabled = False

        ' Writes the amount in words into ExtensoTextBox, in proper case with the joining ' E '
        ' turned back to lower case.
        Dim Extenso As String = StrConv(NumeroToEuro.NumberToEuro(ValorTextBox.Text), VbStrConv.ProperCase).Replace(" E ", " e ")
        ExtensoTextBox.Text = Extenso
        ' Stores the amount with a decimal comma, matching how the other amounts on the form are
        ' shown.
        ValorTextBox.Text = ValorTextBox.Text.Replace(".", ",")

        If NewPagamento Then
            ' The line code is the receipt code, a dash and the current NREC, and NREC is then
            ' raised by one in the database. Example: receipt X with NREC 3 gives line X-3, and
            ' NREC becomes 4.
            CodRecPagoTextBox.Text = CodigoTextBox.Text & "-" & GetNR(CodigoTextBox.Text)
            NRecTextBox.Text = Trim(Str(Val(GetNR(CodigoTextBox.Text)) + 1))
            UpdateNR(CodigoTextBox.Text, NRecTextBox.Text)
        End If
        NewPagamento = False
        ' Validate and WriteValue push the amount and the date into the line row before EndEdit
        ' commits it and Update writes it to RECIBOS_FOR_LN.
        Me.Validate()
        Me.Data_PagoDateTimePicker1.DataBindings(0).WriteValue()
        Me.RECIBOS_FOR_LNBindingSource.EndEdit()
        Me.RECIBOS_FOR_LNTableAdapter.Update(Me.BrirobexDataSet.RECIBOS_FOR_LN)

        'Calcula Valor Dividas
        For i As Integer = 0 To RECIBOS_FOR_LNDataGridView.RowCount - 1
            Valor_Pagamentos = Valor_Pagamentos + RECIBOS_FOR_LNDataGridView.Rows(i).Cells("Valor").Value
        Next

        ' Str always writes a point and puts a leading space before a non-negative number, which
        ' Trim removes. Example: a total of 100, payments of 100 and a discount of 0 round to 0
        ' and become '0'. The check below accepts each form the result can take.
        Valor_DividaTextBox.Text = Trim(Str(Math.Round(Val(Valor_TotalTextBox.Text.Replace(",", ".")) - Valor_Pagamentos - Val(DescontoTextBox.Text.Replace(",", ".")), 2, MidpointRounding.AwayFromZero)).Replace(".", ","))
        If Valor_DividaTextBox.Text = "0.00" Or Valor_DividaTextBox.Text = "0,00" Or Valor_DividaTextBox.Text = "0" Then
            ' Marks the receipt paid and stamps today's date on the disabled picker. The picker's
            ' value reaches the header row through WriteValue in the header save handler.
            PagoRadioButton.Checked = True
            PendenteRadioButton.Checked = False
            Data_PagoDateTimePicker.Value = DateTime.Now.Date
        End If

        ValorTextBox.BackColor = Color.White

        Me.RECIBOS_FOR_LNDataGridView.Visible = True
        FielsdEdit = False
    End Sub

    ''' <summary>
    ''' Writes Valo as the NREC counter of the receipt whose code is in CodigoTextBox. Errors are
    ''' only shown as a message, and the caller carries on with the code it has already assigned.
    ''' </summary>
    Private Function UpdateNR(ByVal Codigo As String, ByVal Valo As String)
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand
        Dim Val As String = "0"
        Dim cs As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm

                .CommandType = CommandType.Text

                ' The counter is overwritten with the given value, not incremented in SQL, so the
                ' new value comes from GetNR plus one in the caller.
                .CommandText = "update RECIBOS_FOR_CB set NREC = @NRec WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@NRec", Valo)
                .Parameters.AddWithValue("@Codigo", CodigoTextBox.Text)

                .Connection = MyConn

            End With

            MyConn.Open()
            Val = MyComm.ExecuteScalar
        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao actualizar contador de sub-recibos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            MyConn.Close()
        End Try

        Return Val
    End Function

    ''' <summary>
    ''' Reads the NREC counter of the receipt whose code is in CodigoTextBox. Val starts as '0', so
    ''' on a failure the message is shown and '0' is returned.
    ''' </summary>
    Private Function GetNR(ByVal Codigo As String)
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand
        Dim Val As String = "0"
        Dim cs As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm

                .CommandType = CommandType.Text

                .CommandText = "SELECT NREC FROM RECIBOS_FOR_CB WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", CodigoTextBox.Text)

                .Connection = MyConn
            End With

            MyConn.Open()
            Val = MyComm.ExecuteScalar
        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao cerificar contador de sub-recibos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            MyConn.Close()

        End Try

        Return Val
    End Function

    ''' <summary>
    ''' Discards the line being added or edited and shows the line grid again.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Me.RECIBOS_FOR_LNBindingSource.CancelEdit()
        Me.ToolStripButton3.Enabled = False
        Me.ToolStripButton4.Enabled = False
        Me.RECIBOS_FOR_LNDataGridView.Visible = True
        FielsdEdit = False
    End Sub

    ''' <summary>
    ''' Opens the current line for editing: it hides the line grid, enables save and cancel, and
    ''' turns on amount checking. NewPagamento is not set here, so saving keeps the line's existing
    ''' code.
    ''' </summary>
    Private Sub RECIBOS_FOR_LNDataGridView_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RECIBOS_FOR_LNDataGridView.CellContentDoubleClick
        Me.RECIBOS_FOR_LNDataGridView.Visible = False
        Me.ToolStripButton3.Enabled = True
        Me.ToolStripButton4.Enabled = True
        FielsdEdit = True
    End Sub

    ''' <summary>
    ''' Same effect as the content double-click on the line grid.
    ''' </summary>
    Private Sub RECIBOS_FOR_LNDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RECIBOS_FOR_LNDataGridView.CellDoubleClick
        Me.RECIBOS_FOR_LNDataGridView.Visible = False
        Me.ToolStripButton3.Enabled = True
        Me.ToolStripButton4.Enabled = True
        FielsdEdit = True
    End Sub

    ''' <summary>
    ''' Lets through only digits, the comma, the point and control keys such as Backspace.
    ''' </summary>
    Private Sub ValorTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ValorTextBox.KeyPress
        'Aceita apenas numeros
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

        ' A typed point is swallowed and a comma is sent in its place, so amounts are always
        ' entered with a decimal comma.
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If

    End Sub

    ''' <summary>
    ''' While a line is being edited, compares the typed amount with the current debt on every
    ''' change. Example: with a debt of 50,00, typing 6 passes, but 60 turns the box red, shows a
    ''' message and sets Sucesso to False. Any amount of 50 or less sets it True.
    ''' </summary>
    Private Sub ValorTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValorTextBox.TextChanged
        If FielsdEdit = True Then
            If Val(ValorTextBox.Text.Replace(",", ".")) > Val(Valor_DividaTextBox.Text.Replace(",", ".")) Then
                ValorTextBox.SelectAll()
                ValorTextBox.BackColor = Color.Red
                BrirobexComponents.MessageBox.Show("O valor do pagamento nao pode ser superior ao valor do recibo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Sucesso = False
            Else
                ValorTextBox.BackColor = Color.White
                Sucesso = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a payment code from the receipt code and NRec. When CONFIGURACOES.INS_ANO_DOCS is
    ''' true, the number goes before the last two characters; otherwise it follows a dash. Example:
    ''' code AB24 with NRec 3 gives AB3-24, or AB24-3 otherwise.
    ''' </summary>
    Private Function Criar_Codigo_Pagamento()

        Dim AnoDoc As Boolean
        Dim Val As String
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand

        Dim cs As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm
                .CommandType = CommandType.Text
                .CommandText = "SELECT INS_ANO_DOCS FROM CONFIGURACOES"
                .Connection = MyConn
            End With

            MyConn.Open()
            ' The scalar is converted to Boolean. If the query fails, AnoDoc keeps its default
            ' False and the dash form is used.
            AnoDoc = MyComm.ExecuteScalar

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao verificar utilização de ano no código!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            MyConn.Close()

        End Try

        MyConn.Close()

        If AnoDoc Then
            ' A code shorter than two characters would make the insert position negative, and
            ' Insert would raise an exception.
            Val = CodigoTextBox.Text.Insert(CodigoTextBox.Text.Length - 2, NRecTextBox.Text & "-")
        Else
            Val = CodigoTextBox.Text & "-" & NRecTextBox.Text

        End If

        Return Val
    End Function

    ''' <summary>
    ''' Shows one record in the report preview and then offers to print it. REC_A prints the current
    ''' receipt header; REC_B prints the current payment line, with the template chosen by the
    ''' checked payment method.
    ''' </summary>
    Private Sub Print_Recibo(ByVal TPRecibo As String)

        'DECLARA VARIÁVEIS DE IMPRESSÃOS
        Dim NomeRelatorio As String = ""
        ' This local Boolean, not the String field of the same name, holds whether the record was
        ' printed before.
        Dim NotPrinted As Boolean


        If TPRecibo = "REC_A" Then
            ' An empty receipt list has no current row, and so nothing to print.
            If RECIBOS_FOR_CBDataGridView.CurrentRow Is Nothing Then Exit Sub
            NomeRelatorio = My.Settings.Reports.ToString & "\Recibo_For_A.frx"
            NotPrinted = VerificaImpresso_A(RECIBOS_FOR_CBDataGridView.CurrentRow.Cells("CodRec").Value.ToString)

            ' The query restricts the report's data source to the one receipt whose code is in the
            ' current row's CodRec cell.
            strSQL = "SELECT d.* FROM dbo.RECIBOS_FOR_CB d WHERE d.Codigo = '" & RECIBOS_FOR_CBDataGridView.CurrentRow.Cells("CodRec").Value.ToString & "'"

        ElseIf TPRecibo = "REC_B" Then
            ' A receipt without payment lines has no slip to print.
            If RECIBOS_FOR_LNDataGridView.CurrentRow Is Nothing Then Exit Sub
            ' If no method is checked, the template name stays empty, report.Load fails and the
            ' not-found message is shown.
            If ChequeRadioButton.Checked Then
                NomeRelatorio = My.Settings.Reports.ToString & "\Recibo_For_B_Cheque.frx"
            ElseIf NumerarioRadioButton.Checked Then
                NomeRelatorio = My.Settings.Reports.ToString & "\Recibo_For_B_Numerario.frx"
            ElseIf TransferenciaRadioButton.Checked Then
                NomeRelatorio = My.Settings.Reports.ToString & "\Recibo_For_B_Transferencia.frx"
            ElseIf LetrasRadioButton.Checked Then
                NomeRelatorio = My.Settings.Reports.ToString & "\Recibo_For_B_Letras.frx"
            ElseIf DebitoRadioButton.Checked Then
                NomeRelatorio = My.Settings.Reports.ToString & "\Recibo_For_B_DBConta.frx"
            ElseIf ENCCONTASRadioButton.Checked Then
                NomeRelatorio = My.Settings.Reports.ToString & "\Recibo_For_B_ECContas.frx"
            End If

            ' The printed flag and the query both use the code in the current line's CodRecPago
            ' cell.
            NotPrinted = VerificaImpresso_B(RECIBOS_FOR_LNDataGridView.CurrentRow.Cells("CodRecPago").Value.ToString)

            strSQL = "SELECT d.* FROM dbo.RECIBOS_FOR_LN d WHERE d.CodRecPago = '" & RECIBOS_FOR_LNDataGridView.CurrentRow.Cells("CodRecPago").Value.ToString & "'"
        End If

        Try
            report.Load(NomeRelatorio)

            ' Every connection stored in the template is pointed at this application's database
            ' before the query runs.
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' A record printed before gets '2ª Via - ' in the s2Via text object, and a first print
        ' gets a blank there. Both branches set the same query.
        If NotPrinted = False Then

            If TPRecibo = "REC_A" Then
                CType(report.GetDataSource("RECIBOS_FOR_CB"), FastReport.Data.TableDataSource).SelectCommand = strSQL
            Else
                CType(report.GetDataSource("RECIBOS_FOR_LN"), FastReport.Data.TableDataSource).SelectCommand = strSQL
            End If
            CType(report.FindObject("s2Via"), TextObject).Text = " "
        Else
            If TPRecibo = "REC_A" Then
                CType(report.GetDataSource("RECIBOS_FOR_CB"), FastReport.Data.TableDataSource).SelectCommand = strSQL
            Else
                CType(report.GetDataSource("RECIBOS_FOR_LN"), FastReport.Data.TableDataSource).SelectCommand = strSQL
            End If

            CType(report.FindObject("s2Via"), TextObject).Text = "2" & ChrW(170) & " Via - "
        End If

        'EXIBE O RELATÓRIO
        Dim Botoes As PreviewButtons = 3124
        ' Applies the preview toolbar buttons held in Botoes before the preview opens.
        Config.PreviewSettings.Buttons = Botoes
        report.Show()

        ' The print question uses the report already loaded for the preview, so the printed copy
        ' comes from the same template and query.
        If BrirobexComponents.MessageBox.Show("Deseja imprimir os recibos?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The code to mark as printed is read from the current row again: the header code for
            ' REC_A, the line code for REC_B. The number of copies comes from
            ' Recibo_CPNumericUpDown.
            Dim CodImpresso As String = RECIBOS_FOR_CBDataGridView.CurrentRow.Cells("CodRec").Value.ToString
            If TPRecibo = "REC_B" Then CodImpresso = RECIBOS_FOR_LNDataGridView.CurrentRow.Cells("CodRecPago").Value.ToString
            Imprime_Recibos(TPRecibo, Recibo_CPNumericUpDown.Value.ToString, CodImpresso)
        End If
    End Sub
    ''' <summary>
    ''' NCopies arrives as text and is converted on assignment to Copies. The flag is set only
    ''' after the print dialog is confirmed; cancelling it prints and marks nothing.
    ''' </summary>
    Private Function Imprime_Recibos(ByVal TPRecibo As String, ByVal NCopies As String, ByVal Codigo As String)
        report.PrintSettings.ShowDialog = True
        report.PrintSettings.Copies = NCopies
        Dim Impressora As Drawing.Printing.PrinterSettings = Nothing
        ' Prepare builds the pages and the print dialog fills Impressora. If either returns False,
        ' nothing is printed or marked.
        If Not (report.Prepare() AndAlso report.ShowPrintDialog(Impressora)) Then Return 0
        ' Prints the prepared pages using the printer settings chosen in the dialog.
        report.PrintPrepared(Impressora)

        ' Marking the record makes the next print of it show the second-copy label.
        If TPRecibo = "REC_A" Then
            MarcaImpresso_A(Codigo)
        Else
            MarcaImpresso_B(Codigo)
        End If

        ' Returns 0 on every path, and the caller does not use the value.
        Return 0
    End Function

    ''' <summary>
    ''' Sets RPrinted to 1 on the receipt header with this code. Errors are only shown as a message,
    ''' so the record would print as a first copy again.
    ''' </summary>
    Private Function MarcaImpresso_A(ByVal Codigo As String)
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand
        Dim cs As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm
                .CommandType = CommandType.Text
                .CommandText = "UPDATE RECIBOS_FOR_CB SET RPrinted = 1 WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", Codigo)
                .Connection = MyConn
            End With

            MyConn.Open()
            MyComm.ExecuteNonQuery()

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao marcar documento como impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            MyConn.Close()

        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Returns RPrinted of the payment line with this code. A missing row yields Nothing, which
    ''' converts to False; a failed query also leaves False. In both cases the line prints as a
    ''' first copy.
    ''' </summary>
    Private Function VerificaImpresso_B(ByVal Codigo As String)
        Dim Val As Boolean
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand
        Dim cs As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm
                .CommandType = CommandType.Text
                .CommandText = "select RPrinted from RECIBOS_FOR_LN WHERE CodRecPago = @Codigo"
                .Parameters.AddWithValue("@Codigo", Codigo)

                .Connection = MyConn
            End With

            MyConn.Open()
            Val = MyComm.ExecuteScalar
        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao verificar documento como impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            MyConn.Close()

        End Try

        Return Val
    End Function

    ''' <summary>
    ''' Works as VerificaImpresso_B does, but on the receipt header table, keyed by Codigo.
    ''' </summary>
    Private Function VerificaImpresso_A(ByVal Codigo As String)
        Dim Val As Boolean
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand
        Dim cs As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm
                .CommandType = CommandType.Text
                .CommandText = "select RPrinted from RECIBOS_FOR_CB WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", Codigo)
                .Connection = MyConn
            End With

            MyConn.Open()
            Val = MyComm.ExecuteScalar
        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao verificar documento como impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            MyConn.Close()

        End Try

        Return Val
    End Function

    ''' <summary>
    ''' Sets RPrinted to 1 on the payment line with this code, so that Print_Recibo labels it a
    ''' second copy next time.
    ''' </summary>
    Private Function MarcaImpresso_B(ByVal Codigo As String)
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand
        Dim cs As String = My.Settings.BrirobexConnectionString

        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm
                .CommandType = CommandType.Text
                .CommandText = "UPDATE RECIBOS_FOR_LN SET RPrinted = 1 WHERE CodRecPago = @Codigo"
                .Parameters.AddWithValue("@Codigo", Codigo)
                .Connection = MyConn
            End With

            MyConn.Open()
            MyComm.ExecuteNonQuery()

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao marcar documento como impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            MyConn.Close()

        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Prints the receipt header selected in the list.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Print_Recibo("REC_A")
    End Sub

    ''' <summary>
    ''' The three search-mode items act as one choice: each click checks itself and clears the other
    ''' two, so ToolStripTextBox1_TextChanged runs just one search branch.
    ''' </summary>
    Private Sub CódigoReciboToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoReciboToolStripMenuItem.Click
        Me.CódigoReciboToolStripMenuItem.Checked = True
        Me.NomeClienteToolStripMenuItem.Checked = False
        Me.CódigoClienteToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Selects search by name.
    ''' </summary>
    Private Sub NomeClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomeClienteToolStripMenuItem.Click
        Me.CódigoReciboToolStripMenuItem.Checked = False
        Me.NomeClienteToolStripMenuItem.Checked = True
        Me.CódigoClienteToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Selects search by code in the code-search branch.
    ''' </summary>
    Private Sub CódigoClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoClienteToolStripMenuItem.Click
        Me.CódigoReciboToolStripMenuItem.Checked = False
        Me.NomeClienteToolStripMenuItem.Checked = False
        Me.CódigoClienteToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' Reloads the receipt grid on each keystroke, matching the text anywhere in the chosen field
    ''' ('%' on both sides, for LIKE) and narrowed by year and month, where '+' means no limit. Any
    ''' error clears the search box. An empty box runs no query, so the grid keeps its last results.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If ToolStripTextBox1.Text <> "" Then

            If Me.CódigoClienteToolStripMenuItem.Checked = True Then
                Try
                    If cboAnos.Text = "+" And cboMeses.Text = "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.FillByCodigoFornecedor(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%")
                    ElseIf cboAnos.Text = "+" And cboMeses.Text <> "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaCodigoMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboMeses.SelectedIndex.ToString))
                    ElseIf cboAnos.Text <> "+" And cboMeses.Text = "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaCodigoAnoX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboAnos.Text))
                    ElseIf cboAnos.Text <> "+" And cboMeses.Text <> "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaCodigoAnoMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboMeses.SelectedIndex.ToString), CInt(cboAnos.Text))
                    End If
                Catch
                    Me.ToolStripTextBox1.Clear()
                    Me.ToolStripTextBox1.Focus()
                End Try
            End If

            If Me.NomeClienteToolStripMenuItem.Checked = True Then
                Try
                    If cboAnos.Text = "+" And cboMeses.Text = "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.FillByNomeFornecedor(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%")
                    ElseIf cboAnos.Text = "+" And cboMeses.Text <> "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaNomeMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboMeses.SelectedIndex.ToString))
                    ElseIf cboAnos.Text <> "+" And cboMeses.Text = "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaNomeAnoX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboAnos.Text))
                    ElseIf cboAnos.Text <> "+" And cboMeses.Text <> "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaNomeAnoMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboMeses.SelectedIndex.ToString), CInt(cboAnos.Text))
                    End If
                Catch
                    Me.ToolStripTextBox1.Clear()
                    Me.ToolStripTextBox1.Focus()
                End Try
            End If

            If Me.CódigoReciboToolStripMenuItem.Checked = True Then
                Try

                    If cboAnos.Text = "+" And cboMeses.Text = "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.FillByCodigoRecibo(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%")
                    ElseIf cboAnos.Text = "+" And cboMeses.Text <> "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaCodDocMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboMeses.SelectedIndex.ToString))
                    ElseIf cboAnos.Text <> "+" And cboMeses.Text = "+" Then
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaCodDocAnoX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboAnos.Text))
                    ElseIf cboAnos.Text <> "+" And cboMeses.Text <> "+" Then
                        ' This call passes the year before the month, while the other two AnoMesX
                        ' searches pass the month first.
                        Me.RECIBOS_FOR_CBTableAdapter.PesquisaCodDocAnoMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, "%" & Me.ToolStripTextBox1.Text & "%", CInt(cboAnos.Text), CInt(cboMeses.SelectedIndex.ToString))
                    End If

                Catch
                    Me.ToolStripTextBox1.Clear()
                    Me.ToolStripTextBox1.Focus()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the receipt grid for the selected year and month, with '+' standing for all, then
    ''' reloads all payment lines. Errors in the filtered cases are caught and ignored.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        'Carrega os recibos de acordo com o ANO e MES selecionados
        'INSERE TOTOS OS RECIBOS
        If cboAnos.Text = "+" And cboMeses.Text = "+" Then
            Me.RECIBOS_FOR_CBTableAdapter.Fill(Me.BrirobexDataSet.RECIBOS_FOR_CB)
            'INSERE POR MES COM TODOS OS ANOS
        ElseIf cboAnos.Text = "+" And cboMeses.Text <> "+" Then
            Try
                Me.RECIBOS_FOR_CBTableAdapter.FillByMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboMeses.SelectedIndex.ToString))
            Catch
            End Try
            'INSERE POR ANO COM TODOS OS MESES
        ElseIf cboAnos.Text <> "+" And cboMeses.Text = "+" Then
            Try
                Me.RECIBOS_FOR_CBTableAdapter.FillByAnoX(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboAnos.Text))
            Catch
            End Try
            'INSERE POR ANO E MES
        ElseIf cboAnos.Text <> "+" And cboMeses.Text <> "+" Then
            Try
                Me.RECIBOS_FOR_CBTableAdapter.FillByAno_e_Mes(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboMeses.SelectedIndex.ToString), CInt(cboAnos.Text))
            Catch
            End Try
        End If

        'Carrega os pagamentos
        Me.RECIBOS_FOR_LNTableAdapter.Fill(Me.BrirobexDataSet.RECIBOS_FOR_LN)
    End Sub

    ''' <summary>
    ''' Runs the same reload as ToolStripButton5 whenever the month selection changes.
    ''' </summary>
    Private Sub cboMeses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMeses.SelectedIndexChanged
        'INSERE TOTOS OS RECIBOS
        If cboAnos.Text = "+" And cboMeses.Text = "+" Then
            Me.RECIBOS_FOR_CBTableAdapter.Fill(Me.BrirobexDataSet.RECIBOS_FOR_CB)
            'INSERE POR MES COM TODOS OS ANOS
        ElseIf cboAnos.Text = "+" And cboMeses.Text <> "+" Then
            Try
                Me.RECIBOS_FOR_CBTableAdapter.FillByMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboMeses.SelectedIndex.ToString))
            Catch
            End Try
            'INSERE POR ANO COM TODOS OS MESES
        ElseIf cboAnos.Text <> "+" And cboMeses.Text = "+" Then
            Try
                Me.RECIBOS_FOR_CBTableAdapter.FillByAnoX(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboAnos.Text))
            Catch
            End Try
            'INSERE POR ANO E MES
        ElseIf cboAnos.Text <> "+" And cboMeses.Text <> "+" Then
            Try
                Me.RECIBOS_FOR_CBTableAdapter.FillByAno_e_Mes(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboMeses.SelectedIndex.ToString), CInt(cboAnos.Text))
            Catch
            End Try
        End If

        'Carrega os pagamentos
        Me.RECIBOS_FOR_LNTableAdapter.Fill(Me.BrirobexDataSet.RECIBOS_FOR_LN)
    End Sub

    ''' <summary>
    ''' Runs the same reload for a year change, except that the all-years and all-months case calls
    ''' FillByAllDocs. These fills are not wrapped in Try, so a failure is raised to the caller.
    ''' </summary>
    Private Sub cboAnos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAnos.SelectedIndexChanged
        'INSERE TOTOS OS RECIBOS
        If cboAnos.Text = "+" And cboMeses.Text = "+" Then
            Me.RECIBOS_FOR_CBTableAdapter.FillByAllDocs(Me.BrirobexDataSet.RECIBOS_FOR_CB)
            'INSERE POR MES COM TODOS OS ANOS
        ElseIf cboAnos.Text = "+" And cboMeses.Text <> "+" Then
            Me.RECIBOS_FOR_CBTableAdapter.FillByMesX(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboMeses.SelectedIndex.ToString))
            'INSERE POR ANO COM TODOS OS MESES
        ElseIf cboAnos.Text <> "+" And cboMeses.Text = "+" Then
            Me.RECIBOS_FOR_CBTableAdapter.FillByAnoX(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboAnos.Text))
            'INSERE POR ANO E MES
        ElseIf cboAnos.Text <> "+" And cboMeses.Text <> "+" Then
            Me.RECIBOS_FOR_CBTableAdapter.FillByAno_e_Mes(Me.BrirobexDataSet.RECIBOS_FOR_CB, CInt(cboMeses.SelectedIndex.ToString), CInt(cboAnos.Text))
        End If

        'Carrega os pagamentos
        Me.RECIBOS_FOR_LNTableAdapter.Fill(Me.BrirobexDataSet.RECIBOS_FOR_LN)
    End Sub

    ''' <summary>
    ''' The account number accepts only digits and control keys.
    ''' </summary>
    Private Sub Num_Conta_TrfTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Num_Conta_TrfTextBox.KeyPress
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cash needs no cheque, bank or account fields, so all three are locked and cleared.
    ''' </summary>
    Private Sub NumerarioRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumerarioRadioButton.CheckedChanged
        If NumerarioRadioButton.Checked Then
            Num_ChequeTextBox.ReadOnly = True
            BancoTextBox.ReadOnly = True
            Num_Conta_TrfTextBox.ReadOnly = True
            Num_ChequeTextBox.Clear()
            BancoTextBox.Clear()
            Num_Conta_TrfTextBox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Only the bank field is editable; all three fields are cleared.
    ''' </summary>
    Private Sub LetrasRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LetrasRadioButton.CheckedChanged
        If LetrasRadioButton.Checked Then
            Num_ChequeTextBox.ReadOnly = True
            BancoTextBox.ReadOnly = False
            Num_Conta_TrfTextBox.ReadOnly = True
            Num_ChequeTextBox.Clear()
            BancoTextBox.Clear()
            Num_Conta_TrfTextBox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The cheque number and the bank are editable and keep their current values; only the account
    ''' is cleared.
    ''' </summary>
    Private Sub ChequeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChequeRadioButton.CheckedChanged
        If ChequeRadioButton.Checked Then
            Num_ChequeTextBox.ReadOnly = False
            BancoTextBox.ReadOnly = False
            Num_Conta_TrfTextBox.ReadOnly = True
            Num_Conta_TrfTextBox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The bank and the account are editable; the account keeps its value, while the cheque number
    ''' and the bank are cleared.
    ''' </summary>
    Private Sub TransferenciaRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferenciaRadioButton.CheckedChanged
        If TransferenciaRadioButton.Checked Then
            Num_ChequeTextBox.ReadOnly = True
            BancoTextBox.ReadOnly = False
            Num_Conta_TrfTextBox.ReadOnly = False
            Num_ChequeTextBox.Clear()
            BancoTextBox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Prints the payment line selected in the line grid.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Print_Recibo("REC_B")
    End Sub

    ''' <summary>
    ''' The bank and the account are editable, and all three fields are cleared.
    ''' </summary>
    Private Sub DebitoRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitoRadioButton.CheckedChanged
        If DebitoRadioButton.Checked Then
            Num_ChequeTextBox.ReadOnly = True
            BancoTextBox.ReadOnly = False
            Num_Conta_TrfTextBox.ReadOnly = False
            Num_ChequeTextBox.Clear()
            BancoTextBox.Clear()
            Num_Conta_TrfTextBox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Locks and clears all three fields, as cash does. Each method's radio button also selects the
    ''' report template used by Print_Recibo for REC_B.
    ''' </summary>
    Private Sub ENCCONTASRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENCCONTASRadioButton.CheckedChanged

        If ENCCONTASRadioButton.Checked Then
            Num_ChequeTextBox.ReadOnly = True
            BancoTextBox.ReadOnly = True
            Num_Conta_TrfTextBox.ReadOnly = True
            Num_ChequeTextBox.Clear()
            BancoTextBox.Clear()
            Num_Conta_TrfTextBox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key filter and point-to-comma swap as the amount box.
    ''' </summary>
    Private Sub DescontoTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DescontoTextBox.KeyPress
        'Aceita apenas numeros
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If

        ' On a control key such as Enter or Backspace, the totals are recomputed. KeyPress fires
        ' before the key changes the text, so the values used are those shown before the key; for
        ' example, Backspace on 10,5 still computes with 10,5.
        If Char.IsControl(e.KeyChar) = True Then
            If Val(DescontoTextBox.Text.Replace(",", ".")) > Val(Valor_TotalTextBox.Text.Replace(",", ".")) Then
                DescontoTextBox.Text = 0
                GrandTotalTextBox.Text = Valor_TotalTextBox.Text
                BrirobexComponents.MessageBox.Show("O valor do desconto nao pode ser superior ao valor a pagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                GrandTotalTextBox.Text = Math.Round(Val(Valor_TotalTextBox.Text.Replace(",", ".")) - Val(DescontoTextBox.Text.Replace(",", ".")), 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

                Dim Valor_Pagamentos As Double = 0
                For i As Integer = 0 To RECIBOS_FOR_LNDataGridView.RowCount - 1
                    Valor_Pagamentos = Valor_Pagamentos + RECIBOS_FOR_LNDataGridView.Rows(i).Cells("Valor").Value
                Next

                Valor_DividaTextBox.Text = Math.Round(Val(Valor_TotalTextBox.Text.Replace(",", ".")) - Val(DescontoTextBox.Text.Replace(",", ".")) - Valor_Pagamentos, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the discount is emptied, it becomes 0 and the totals are recomputed. Setting the text
    ''' raises this handler again, which then does nothing because the text is no longer empty.
    ''' </summary>
    Private Sub DescontoTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DescontoTextBox.TextChanged
        If DescontoTextBox.Text.Length = 0 Then
            DescontoTextBox.Text = 0
            GrandTotalTextBox.Text = Math.Round(Val(Valor_TotalTextBox.Text.Replace(",", ".")) - Val(DescontoTextBox.Text.Replace(",", ".")), 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            Dim Valor_Pagamentos As Double = 0
            For i As Integer = 0 To RECIBOS_FOR_LNDataGridView.RowCount - 1
                Valor_Pagamentos = Valor_Pagamentos + RECIBOS_FOR_LNDataGridView.Rows(i).Cells("Valor").Value
            Next

            Valor_DividaTextBox.Text = Math.Round(Val(Valor_TotalTextBox.Text.Replace(",", ".")) - Val(DescontoTextBox.Text.Replace(",", ".")) - Valor_Pagamentos, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected payment line after confirmation; with no lines, the handler returns at
    ''' once.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        If RECIBOS_FOR_LNDataGridView.RowCount = 0 Then Exit Sub

        If BrirobexComponents.MessageBox.Show("Deseja apagar o sub-recibo seleccionado?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The debt shown is raised by the line's amount before the delete, without rounding.
            ' Example: a debt of 20,00 and a line of 30,00 give 50. The header is not saved here.
            Valor_DividaTextBox.Text = (Val(Valor_DividaTextBox.Text.Replace(",", ".")) + Val(RECIBOS_FOR_LNDataGridView.CurrentRow.Cells("Valor").Value.ToString.Replace(",", "."))).ToString.Replace(".", ",")
            Apaga_Sub_Recibo(RECIBOS_FOR_LNDataGridView.CurrentRow.Cells("CodRecPago").Value.ToString)

            ' Reloads all lines so that the grid drops the deleted one.
            Me.RECIBOS_FOR_LNTableAdapter.Fill(Me.BrirobexDataSet.RECIBOS_FOR_LN)
        End If
    End Sub

    ''' <summary>
    ''' Removes one payment line by its code. NREC is lowered only after the delete succeeds, and
    ''' only for the last line, so no later line's code is given out again. Example: with lines
    ''' -1 to -3 and NRec 4, deleting -3 brings NRec back to 3; deleting -2 leaves it at 4.
    ''' </summary>
    Private Function Apaga_Sub_Recibo(ByVal Codigo As String)
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand

        Dim cs As String = My.Settings.BrirobexConnectionString

        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm

                .CommandType = CommandType.Text

                .CommandText = "DELETE FROM RECIBOS_FOR_LN WHERE CODRECPAGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", Codigo)

                .Connection = MyConn

            End With

            MyConn.Open()
            MyComm.ExecuteNonQuery()
            ' Set only after ExecuteNonQuery returns, so any failure before that leaves DelSR
            ' False through the Catch.
            DelSR = True
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao apagar sub-recibo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DelSR = False
        Finally

            MyConn.Close()

        End Try
        ' Val returns a Double, and concatenation turns a whole value such as 3 into '3', so the
        ' rebuilt code matches a stored code such as X-3 exactly.
        If DelSR And Codigo = CodigoTextBox.Text & "-" & (Val(GetNR(CodigoTextBox.Text)) - 1) Then
            ActualizaNR(CodigoTextBox.Text)
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Lowers NREC by one for the receipt in CodigoTextBox. The decrement is done in SQL, so no
    ''' value is read first. Errors are only shown as a message.
    ''' </summary>
    Private Function ActualizaNR(ByVal Codigo As String)
        Dim MyConn As SqlConnection = Nothing
        Dim MyComm As SqlCommand

        Dim cs As String = My.Settings.BrirobexConnectionString

        Try
            MyConn = New SqlConnection(cs)
            MyComm = New SqlCommand

            With MyComm

                .CommandType = CommandType.Text

                .CommandText = "UPDATE RECIBOS_FOR_CB SET NREC = NREC - 1 WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", CodigoTextBox.Text)

                .Connection = MyConn

            End With

            MyConn.Open()
            MyComm.ExecuteNonQuery()

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao actualizar contador de sub-recibos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

            MyConn.Close()

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Suppresses the grid's data error only when its message equals that exact text, which depends
    ''' on the language of the runtime's messages. Other errors are left as they arrive.
    ''' </summary>
    Private Sub RECIBOS_FOR_CBDataGridView_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles RECIBOS_FOR_CBDataGridView.DataError
        If e.Exception.Message = "O índice 0 não contém um valor." Then e.ThrowException = False
    End Sub

End Class
