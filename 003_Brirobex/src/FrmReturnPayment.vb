''' <summary>
''' Dialog for recording a returned payment; the caller reads DepositDate, ReturnDate and Reason
''' once the form is confirmed.
''' </summary>
Public Class FrmReturnPayment
    '===========================================================================================================
    '= Motivos de devolução de pagamento
    '===========================================================================================================
    Private _returnPaymentReasons() As String = Nothing

    '===========================================================================================================
    '= Devolver a data de depósito escolhida no formulário
    '===========================================================================================================
    Public ReadOnly Property DepositDate() As DateTime
        Get
            ' Always midnight, because DtpDeposit_ValueChanged strips the time from every value.
            Return DtpDeposit.Value
        End Get
    End Property

    '===========================================================================================================
    '= Devolver a data de devolução escolhida no formulário
    '===========================================================================================================
    Public ReadOnly Property ReturnDate() As DateTime
        Get
            ' Always midnight, because DtpReturn_ValueChanged strips the time from every value.
            Return DtpReturn.Value
        End Get
    End Property

    '===========================================================================================================
    '= Devolver o motivo de devolução escolhido no formulário
    '===========================================================================================================
    Public ReadOnly Property Reason() As String
        Get
            ' The reason is whatever the text box holds, so it may be typed freely and need not
            ' match a listed reason.
            Return TxtReason.Text
        End Get
    End Property

    '===========================================================================================================
    '= Criação: Initialize component and load pre-requisites
    '===========================================================================================================
    Sub New(returnPaymentReasonList() As String, depositDate As DateTime, returnDate As DateTime)

        ' This call is required by the designer.
        InitializeComponent()

        '-------------------------------------------------------------------------------------------------------
        ' Ler motivos de devolução de pagamento para fazer o preenchimento do formulário
        '-------------------------------------------------------------------------------------------------------
        _returnPaymentReasons = returnPaymentReasonList

        '-------------------------------------------------------------------------------------------------------
        ' Data de Depósito deve estar entre Data de Pagamento e Data de Devolução
        ' Calculamos os valores e atribuimos
        '-------------------------------------------------------------------------------------------------------
        ' Data Mínima
        DtpDeposit.MinDate = New DateTime(depositDate.Year, depositDate.Month, depositDate.Day, 0, 0, 0, 0)

        ' Data Máxima
        If DtpDeposit.MinDate > New DateTime(returnDate.Year, returnDate.Month, returnDate.Day, 23, 59, 59, 0) Then
            ' A return date before the deposit day would put MaxDate below MinDate, which the
            ' picker rejects, so the range collapses to the deposit day alone.
            DtpDeposit.MaxDate = DtpDeposit.MinDate
        Else
            DtpDeposit.MaxDate = New DateTime(returnDate.Year, returnDate.Month, returnDate.Day, 23, 59, 59, 0)
        End If

        ' Se já pagamento estiver fora do intervalo, passamos para a data minima ou maxima
        If New DateTime(depositDate.Year, depositDate.Month, depositDate.Day, 0, 0, 0, 0) < DtpDeposit.MinDate Then
            DtpDeposit.Value = DtpDeposit.MinDate
        ElseIf New DateTime(depositDate.Year, depositDate.Month, depositDate.Day, 0, 0, 0, 0) > DtpDeposit.MaxDate Then
            DtpDeposit.Value = DtpDeposit.MaxDate
        Else
            ' Assigning the value raises DtpDeposit_ValueChanged, which already moves DtpReturn's
            ' value and minimum before its own range is set below.
            DtpDeposit.Value = New DateTime(depositDate.Year, depositDate.Month, depositDate.Day, 0, 0, 0, 0)
        End If


        '-------------------------------------------------------------------------------------------------------
        ' Data de Devolução deve estar entre Data de Depósito e Hoje
        ' Calculamos os valores e atribuimos
        '-------------------------------------------------------------------------------------------------------
        ' Data Mínima
        DtpReturn.MinDate = New DateTime(depositDate.Year, depositDate.Month, depositDate.Day, 0, 0, 0, 0)

        ' Data Máxima
        If DtpReturn.MinDate > New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59, 0) Then
            ' A deposit day later than today would put MaxDate below MinDate, so the return range
            ' collapses to the deposit day alone.
            DtpReturn.MaxDate = DtpReturn.MinDate
        Else
            ' Ending at 23:59:59 keeps the whole of today selectable; a return set to today at
            ' 00:00 stays inside the range.
            DtpReturn.MaxDate = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59, 0)
        End If

        ' Se já Datada Devolução estiver fora do intervalo, passamos para a data minima ou maxima
        If New DateTime(returnDate.Year, returnDate.Month, returnDate.Day, 0, 0, 0, 0) < DtpReturn.MinDate Then
            DtpReturn.Value = DtpReturn.MinDate
        ElseIf New DateTime(returnDate.Year, returnDate.Month, returnDate.Day, 0, 0, 0, 0) > DtpReturn.MaxDate Then
            ' A future return date is pulled back to today; the 23:59:59 maximum is then cut to
            ' midnight by DtpReturn_ValueChanged.
            DtpReturn.Value = DtpReturn.MaxDate
        Else
            DtpReturn.Value = New DateTime(returnDate.Year, returnDate.Month, returnDate.Day, 0, 0, 0, 0)
        End If

    End Sub

    ' ===========================================================================================================
    ' = Procedimentos iniciais de carregamento do formulário
    ' ===========================================================================================================
    Private Sub FrmReturnPayment_Load(sender As Object, e As EventArgs) Handles Me.Load

        '-------------------------------------------------------------------------------------------------------
        ' Ler motivos de devolução de pagamento para fazer o preenchimento do formulário
        ' Se não houver, não podemos devolver o pagamento
        '-------------------------------------------------------------------------------------------------------
        CmbReasons.Items.Clear()
        ' Only an empty array reaches the warning below; a list of Nothing fails in this loop.
        For Each _motivo As String In _returnPaymentReasons
            Me.CmbReasons.Items.Add(_motivo)
        Next
        If CmbReasons.Items.Count = 0 Then
            ' The log line holds the user, date, time and form title ahead of the message.
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIO - Erro ao carregar motivos de devolução de pagamento - Sem motivos!")
            BrirobexComponents.MessageBox.Show("Erro ao carregar motivos de devolução de pagamento - Sem motivos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Close does not end this handler, so the focus call below still runs.
            Me.Close()
        End If

        '-------------------------------------------------------------------------------------------------------
        ' Dar 'focus' à data de depósito
        '-------------------------------------------------------------------------------------------------------
        DtpDeposit.Focus()

    End Sub

    '===========================================================================================================
    '= Eliminar os ojectos do formulario da memória
    '===========================================================================================================
    Private Sub FrmReturnPayment_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Eliminar da memória
        _returnPaymentReasons = Nothing
    End Sub

    '===========================================================================================================
    '= Passar value selecionado na combobox para a textbox
    '===========================================================================================================
    Private Sub CmbReasons_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbReasons.SelectedIndexChanged
        ' Only a change of selection copies the text; the copy raises TxtReason_TextChanged, which
        ' enables submission.
        TxtReason.Text = CmbReasons.Text
    End Sub

    '===========================================================================================================
    '= Se o motivo de devolução tiver conteúdo, ativa o botão de submissão, senão desativa-o
    '===========================================================================================================
    Private Sub TxtReason_TextChanged(sender As Object, e As EventArgs) Handles TxtReason.TextChanged
        'Só se pode submeter se existir texto no motivo
        If TxtReason.Text.Trim.Length > 0 Then
            ' Trim keeps a reason of only spaces from enabling submission; the button also starts
            ' disabled from the designer.
            BtnSubmit.Enabled = True
        Else
            BtnSubmit.Enabled = False
        End If
    End Sub

    '===========================================================================================================
    '= Submeter: esconder o formulário
    '===========================================================================================================
    Private Sub BtnSubmit_Click(sender As Object, e As EventArgs) Handles BtnSubmit.Click
        ' BtnSubmit's DialogResult of OK ends a modal ShowDialog; hiding, rather than disposing,
        ' keeps the pickers and text readable through the properties.
        Me.Hide()
    End Sub

    '===========================================================================================================
    '= Se selecionada a data de depósito ajustar horas a passada e rever a data de devolução de pagamento
    '===========================================================================================================
    Private Sub DtpDeposit_ValueChanged(sender As Object, e As EventArgs) Handles DtpDeposit.ValueChanged

        ' Acertar a hora da "Data de Depósito"

        DtpDeposit.Value = New DateTime(DtpDeposit.Value.Year, DtpDeposit.Value.Month, DtpDeposit.Value.Day, 0, 0, 0, 0)


        ' A deposit day later than the return maximum would leave the return range below its
        ' minimum, so the maximum is raised to the deposit day.
        If DtpDeposit.Value > DtpReturn.MaxDate Then
            DtpReturn.MaxDate = DtpDeposit.Value
        End If

        ' Ajustar mínimo para data de restituição
        If DtpReturn.Value < DtpDeposit.Value Then
            ' Acerta a Data de Devolução
            DtpReturn.Value = DtpDeposit.Value
            DtpReturn.Value = New DateTime(DtpReturn.Value.Year, DtpReturn.Value.Month, DtpReturn.Value.Day, 0, 0, 0, 0)
        End If
        ' The value is moved up first; from here on the return date cannot be picked before the
        ' deposit day.
        DtpReturn.MinDate = New DateTime(DtpDeposit.Value.Year, DtpDeposit.Value.Month, DtpDeposit.Value.Day, 0, 0, 0, 0)

    End Sub

    '===========================================================================================================
    '= Eliminar horas da data de devolução
    '===========================================================================================================
    Private Sub DtpReturn_ValueChanged(sender As Object, e As EventArgs) Handles DtpReturn.ValueChanged
        ' Setting Value here raises ValueChanged once more; that pass assigns the same midnight
        ' value, so it stops there. Maxima of 23:59:59 assigned elsewhere end up at 00:00 of that
        ' day.
        DtpReturn.Value = New DateTime(DtpReturn.Value.Year, DtpReturn.Value.Month, DtpReturn.Value.Day, 0, 0, 0, 0)
    End Sub

End Class
