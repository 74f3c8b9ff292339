' Lets the user edit, save and issue a down-payment invoice that belongs to a down-payment process
' header. The constructor stores the header and the optional id. Load creates the model context,
' and Shown opens it and loads data through _LoadInitialData and then _LoadData(True). Shown then
' fills and preselects the series combo from the loaded document. Save and Issue both check the
' licence, persist through _SaveData, reload, and end with _ApplyFormMode. FormClosed closes the
' context and clears every cached field, and changing the amount recomputes tax and total from the
' cached VAT type.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports System.Data.SqlClient
Imports Brirobex.Model
Imports MessageBox = BrirobexComponents.MessageBox

Partial Public Class FrmDPDownPaymentInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An id of 0 means a new document; Shown uses that to choose a default series instead of
    ''' matching the stored one.
    ''' </summary>
    Public Sub New(downPaymentHeader As DownPaymentHeaderTable, Optional id As Long = 0)

        Me.InitializeComponent()

        ' Only references are cleared here; the context is created in Load and opened in Shown, so
        ' nothing touches the database during construction.
        _modelContext = Nothing

        _downPaymentHeader = downPaymentHeader
        _id = id

        _documentoCb = Nothing
        _documentoLn = Nothing

        _downPaymentBody = Nothing
        _seller = Nothing
        _vatType = Nothing
        _taxExemption = Nothing
        _currency = Nothing
        _construction = Nothing
        _customer = Nothing
        _zone = Nothing
        _country = Nothing

        _series = Nothing

    End Sub

    Private Sub FrmDPDownPaymentInvoice_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' FormClosed calls Close on this context unconditionally, so it has to exist once Load has
        ' run.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    Private Sub FrmDPDownPaymentInvoice_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Cursor.Current = Cursors.WaitCursor
        ' If the connection cannot be opened, the form closes before any data is loaded or logged.
        If Not _modelContext.Open() Then
            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Warning)
            Me.Close()
            Return
        End If
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")
        ' Initial data loads before document data, and each failure closes the form. The code
        ' below reads _documentoCb and _downPaymentBody, so it depends on both loads succeeding.
        If Not _LoadInitialData() Then
            Me.Close()
            Return
        End If
        If Not _LoadData(True) Then
            Me.Close()
            Return
        End If

        ' Load Document Series
        _series = __LoadDocumentSeries(_documentoCb.Serie, _downPaymentBody.IsIssued)

        ' The combo is bound to key/value pairs with the series ID as Key and its Code as Value,
        ' so SelectedValue works with IDs.
        With Me.CmbDocumentSerie
            .DataSource = EntityContext(Of SerialTable).KeyValueDataSource(_series, "ID", "Code", True)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        ' For a new document, the first loop selects the last series flagged IsDefault. The second
        ' loop can override that with a series that has a default, active, undeleted line for
        ' TipoDocFaturaAdiantamento. Exit For only leaves the inner loop, so the last matching
        ' series wins.
        If (Me._id = 0) Then
            For Each serial As SerialTable In _series.Values
                If (serial.IsDefault = True) Then
                    CmbDocumentSerie.SelectedValue = serial.ID
                End If
            Next

            For Each serial As SerialTable In _series.Values
                Dim documentTypes = serial.GetLines()

                If (IsNothing(documentTypes)) Then
                    ' Return leaves the whole Shown handler, not just this series, so any series
                    ' after one without lines is never checked.
                    Return
                End If

                For Each documentType As SerialDocTypeTable In documentTypes.Values
                    If (documentType.IsDefault = True AndAlso documentType.DocTypeID = TipoDocFaturaAdiantamento AndAlso documentType.IsActive = True AndAlso documentType.IsDeleted = False) Then
                        CmbDocumentSerie.SelectedValue = serial.ID
                        Exit For
                    End If
                Next
            Next
        Else
            ' For an existing document the match is on Value, the series Code, because
            ' _documentoCb.Serie is compared against the displayed code rather than the ID.
            For i As Integer = 0 To CmbDocumentSerie.Items.Count - 1
                If (DirectCast(Me.CmbDocumentSerie.Items(i), KeyValuePair(Of Object, Object)).Value = Me._documentoCb.Serie) Then
                    Me.CmbDocumentSerie.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub FrmDPDownPaymentInvoice_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")
    End Sub

    Private Sub FrmDPDownPaymentInvoice_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the connection opened in Shown and drops every cached entity, leaving the
        ' instance in the same empty state the constructor set up.
        _modelContext.Close()
        _modelContext = Nothing

        _downPaymentHeader = Nothing
        _id = 0

        _documentoCb = Nothing
        _documentoLn = Nothing

        _downPaymentBody = Nothing
        _seller = Nothing
        _vatType = Nothing
        _taxExemption = Nothing
        _currency = Nothing
        _construction = Nothing
        _customer = Nothing
        _zone = Nothing
        _country = Nothing

        _series = Nothing
    End Sub

    ''' <summary>
    ''' Tax is amount × rate / 100, rounded to 3 decimals with midpoints away from zero. For
    ''' example, 12.345 at a rate of 23 gives 2.83935, which rounds to 2.839, for a total of 15.184.
    ''' With no VAT type or no rate, tax stays 0 and the total equals the amount.
    ''' </summary>
    Private Sub NumValuesAmount_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumValuesAmount.ValueChanged

        Dim amount As Decimal = Me.NumValuesAmount.Value
        Dim taxAmount As Decimal = 0
        Dim total As Decimal = 0

        If Not IsNothing(_vatType) AndAlso Not IsNothing(_vatType.Taxa) Then
            taxAmount = Math.Round((Me.NumValuesAmount.Value * (_vatType.Taxa / 100)), 3, MidpointRounding.AwayFromZero)
        End If

        total = amount + taxAmount

        ' The Decimal values are converted implicitly to text for the labels, so they are not
        ' formatted to a fixed number of decimals.
        Me.LblValuesTaxAmount.Text = taxAmount
        Me.LblValuesTotal.Text = total
    End Sub

    ''' <summary>
    ''' Each Enter/Leave pair below highlights the focused control in light yellow and restores the
    ''' default color on leave. The combo checks Enabled, while the text and numeric boxes check
    ''' ReadOnly, so locked controls keep their own color.
    ''' </summary>
    Private Sub CmbDocumentSerie_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles CmbDocumentSerie.Enter
        If CmbDocumentSerie.Enabled Then
            CmbDocumentSerie.BackColor = Color.LightYellow
        End If
    End Sub

    Private Sub CmbDocumentSerie_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles CmbDocumentSerie.Leave
        If (CmbDocumentSerie.Enabled) Then
            CmbDocumentSerie.BackColor = Color.Empty
        End If
    End Sub

    Private Sub TxtDocumentDescription_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDocumentDescription.Enter
        If Not Me.TxtDocumentDescription.ReadOnly Then
            Me.TxtDocumentDescription.BackColor = Color.LightYellow
        End If
    End Sub

    Private Sub TxtDocumentDescription_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDocumentDescription.Leave
        If Not Me.TxtDocumentDescription.ReadOnly Then
            Me.TxtDocumentDescription.BackColor = Color.Empty
        End If
    End Sub

    Private Sub TxtComments_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtComments.Enter
        If Not Me.TxtComments.ReadOnly Then
            Me.TxtComments.BackColor = Color.LightYellow
        End If
    End Sub

    Private Sub TxtComments_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtComments.Leave
        If Not Me.TxtComments.ReadOnly Then
            Me.TxtComments.BackColor = Color.Empty
        End If
    End Sub

    Private Sub NumValuesAmount_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles NumValuesAmount.Enter
        If Not Me.NumValuesAmount.ReadOnly Then
            Me.NumValuesAmount.BackColor = Color.LightYellow
        End If
    End Sub

    Private Sub NumValuesAmount_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NumValuesAmount.Leave
        If Not Me.NumValuesAmount.ReadOnly Then
            Me.NumValuesAmount.BackColor = Color.Empty
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - GRAVAR")

        ' The licence check result is converted with Val, and any value of 0 or more is treated as
        ' expired, so saving only continues when the result is negative.
        Dim daysOfExpire As Double = Val(Verifica_Validade_Licensa())
        If daysOfExpire >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Error)
            Return
        End If

        ' Saving passes False, unlike issuing, which passes True. After a successful save the data
        ' reloads with True; after a failed save it reloads with False. Either reload failing
        ' closes the form.
        If _SaveData(False) Then
            If Not _LoadData(True) Then
                Me.Close()
                Return
            End If
        Else
            If Not _LoadData(False) Then
                Close()
                Return
            End If
        End If

        ' Reapplied after reloading so the controls match whatever state the reloaded document is
        ' in.
        _ApplyFormMode()
    End Sub

    Private Sub BtnIssue_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnIssue.Click

        Dim daysOfExpire As Double = Val(Verifica_Validade_Licensa())
        If daysOfExpire >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Error)
            Return
        End If

        ' Answering No cancels before anything is saved.
        If (MessageBox.Show("Confirma a emissão da fatura de adiantamento " & Me._downPaymentBody.DocumentCode & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No) Then
            Return
        End If

        ' The document is saved with True before issuing; unlike the Save button, a failed save
        ' here closes the form.
        If Not Me._SaveData(True) Then
            Me.Close()
            Return
        End If

        ' The header is refreshed so the cancelled, closed and credit-note checks below use
        ' current database values rather than the state captured when the form opened.
        If (Not _downPaymentHeader.Refresh()) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar Processo!")
            MessageBox.Show("Erro ao atualizar Processo!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Warning)
            Return
        End If

        If (_downPaymentHeader.Status = "A") Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O processo encontra-se anulado!")
            MessageBox.Show("Erro: O processo encontra-se anulado!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Warning)
            Return
        End If

        If Not _downPaymentHeader.IsActive Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O processo encontra-se fechado!")
            MessageBox.Show("Erro: O processo encontra-se fechado!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Warning)
            Return
        End If

        ' A count of -1 signals that the lookup failed. Any positive count blocks issuing, because
        ' an existing down-payment credit note forbids adding further down-payment invoices.
        Dim count As Integer = _downPaymentHeader.GetDownPaymentCreditNoteNCount()
        If (count = -1) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Ao verificar existência de Notas de Crédito de Adiantamento!")
            MessageBox.Show("Erro ao verificar existência de Notas de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Warning)
            Return
        End If

        If (count > 0) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Não é possível adicionar Faturas de Adiantamento, pois já existe uma Nota de Crédito de Adiantamento!")
            MessageBox.Show("Não é possível adicionar Faturas de Adiantamento, pois já existe uma Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Warning)
            Return
        End If

        ' The controller gets its own connection string and the current user name, separate from
        ' the form's model context.
        Dim documentosController As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)

        Dim entity_2 As String = _documentoCb.EntityId2
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Início de Emissão de Documento #" & _documentoCb.EntityId & " - " & entity_2)

        Dim msg As Boolean
        ' Requires DownPaymentHeaderID to hold a value, because .Value is read directly. A Nothing
        ' result means the issue failed; otherwise the returned string is shown and logged as the
        ' issued document's reference.
        Dim retEmitirDocumento As String = documentosController.EmitirDocumento(_documentoCb.EntityId, _documentoCb.DownPaymentHeaderID.Value, msg, Nothing, False, Nothing)

        If IsNothing(retEmitirDocumento) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Ocorreram erros. O documento #" & _documentoCb.EntityId & " - " & entity_2 & " não foi emitido!")
            MessageBox.Show("Ocorreram erros. O documento não foi emitido!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Error)
            Me.Close()
            Return
        Else
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Documento #" & _documentoCb.EntityId & " - " & entity_2 & " => " & retEmitirDocumento & " Emitido com sucesso!")
            MessageBox.Show("Documento Emitido (" & retEmitirDocumento & ")!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Information)

            ' After a successful issue the header is refreshed again, and both loads rerun so the
            ' form shows the document as issued.
            If (Not _downPaymentHeader.Refresh()) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar Processo!")
                MessageBox.Show("Erro ao atualizar Processo!", Application.ProductName, MessageBoxButtons.OK,  MessageBoxIcon.Warning)
                Me.Close()
                Return
            End If

            If Not _LoadInitialData() Then
                Me.Close()
                Return
            End If
            If Not _LoadData(True) Then
                Me.Close()
                Return
            End If
        End If

        ' Only reached after a successful reload, so the form mode reflects the issued document.
        _ApplyFormMode()
    End Sub

End Class
