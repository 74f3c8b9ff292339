''' <summary>
''' Collects a settlement date, amount and comment for one pending return payment. The constructor
''' shows the payment's context and limits the date and amount inputs. The caller then reads
''' SettleDate, SettleValue and Comments once the submit button hides the form. Submitting is
''' possible only after a non-blank comment is typed.
''' </summary>
Public Class FrmReturnPaymentSettle


    Public ReadOnly Property SettleDate As DateTime
        Get
            Return DtpReturnPaymentSettleDate.Value
        End Get
    End Property

    Public ReadOnly Property SettleValue As Decimal
        Get
            Return NumReturnPaymentSettleValue.Value
        End Get
    End Property

    Public ReadOnly Property Comments As String
        Get
            Return TxtReturnPaymentSettleComments.Text
        End Get
    End Property


    Public Sub New(ByVal returnPaymentCode As String, _
                  ByVal paymentCode As String, _
                  ByVal returnPaymentPending As Decimal, _
                   ByVal clientCode As String, _
                   ByVal clientName As String, _
                   ByVal returnPaymentDocument As String, _
                   ByVal returnDate As DateTime, ByVal settleDate As DateTime)


        InitializeComponent()

        TxtReturnPaymentCode.Text = returnPaymentCode
        TxtPaymentCode.Text = paymentCode
        NumReturnPaymentVPendente.Value = returnPaymentPending
        TxtReturnPaymentClientCode.Text = clientCode
        TxtReturnPaymentClientName.Text = clientName
        TxtReturnPaymentDocument.Text = returnPaymentDocument

        DtpReturnPaymentSettleDate.Value = returnDate
        ' The earliest date is midnight of the return day, so any time on that day is accepted; a
        ' returnDate of 15:30 gives a minimum of 00:00 that day.
        DtpReturnPaymentSettleDate.MinDate = New DateTime(returnDate.Year, returnDate.Month, returnDate.Day, 0, 0, 0, 0)
        ' The latest date is 23:59:59 on settleDate's day.
        DtpReturnPaymentSettleDate.MaxDate = New DateTime(settleDate.Year, settleDate.Month, settleDate.Day, 23, 59, 59, 0)
        ' The picker starts at midnight of settleDate.
        DtpReturnPaymentSettleDate.Value = New DateTime(settleDate.Year, settleDate.Month, settleDate.Day, 0, 0, 0, 0)
        ' The amount runs from 0.01 up to the pending amount and starts at the full pending
        ' amount.
        NumReturnPaymentSettleValue.Minimum = 0.01D
        NumReturnPaymentSettleValue.Maximum = returnPaymentPending
        NumReturnPaymentSettleValue.Value = returnPaymentPending

    End Sub

    Private Sub FrmReturnPaymentSettle_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        DtpReturnPaymentSettleDate.Focus()
    End Sub


    Private Sub TxtReturnPaymentSettleComments_TextChanged(sender As Object, e As EventArgs) Handles TxtReturnPaymentSettleComments.TextChanged

        ' A comment of only spaces counts as empty and keeps submit disabled.
        If TxtReturnPaymentSettleComments.Text.Trim.Length > 0 Then
            BtnSubmit.Enabled = True
        Else
            BtnSubmit.Enabled = False
        End If

    End Sub

    Private Sub BtnSubmit_Click(sender As Object, e As EventArgs) Handles BtnSubmit.Click
        ' Hiding rather than closing keeps the controls readable through the public properties.
        Me.Hide()
    End Sub


End Class
