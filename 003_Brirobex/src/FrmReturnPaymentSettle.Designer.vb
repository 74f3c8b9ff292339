<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReturnPaymentSettle
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GrpReturnPayment = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtReturnPaymentDocument = New System.Windows.Forms.TextBox()
        Me.NumReturnPaymentVPendente = New System.Windows.Forms.NumericUpDown()
        Me.TxtReturnPaymentCode = New System.Windows.Forms.TextBox()
        Me.TxtReturnPaymentClientName = New System.Windows.Forms.TextBox()
        Me.TxtReturnPaymentClientCode = New System.Windows.Forms.TextBox()
        Me.LblReturnPaymentClient = New System.Windows.Forms.Label()
        Me.TxtPaymentCode = New System.Windows.Forms.TextBox()
        Me.LblPaymentCode = New System.Windows.Forms.Label()
        Me.LblReturnPaymentVPendente = New System.Windows.Forms.Label()
        Me.GrpReturnPaymentSettle = New System.Windows.Forms.GroupBox()
        Me.NumReturnPaymentSettleValue = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.LblReturn = New System.Windows.Forms.Label()
        Me.DtpReturnPaymentSettleDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtReturnPaymentSettleComments = New System.Windows.Forms.TextBox()
        Me.GrpReturnPayment.SuspendLayout()
        CType(Me.NumReturnPaymentVPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpReturnPaymentSettle.SuspendLayout()
        CType(Me.NumReturnPaymentSettleValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpReturnPayment
        '
        Me.GrpReturnPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GrpReturnPayment.Controls.Add(Me.Label3)
        Me.GrpReturnPayment.Controls.Add(Me.TxtReturnPaymentDocument)
        Me.GrpReturnPayment.Controls.Add(Me.NumReturnPaymentVPendente)
        Me.GrpReturnPayment.Controls.Add(Me.TxtReturnPaymentCode)
        Me.GrpReturnPayment.Controls.Add(Me.TxtReturnPaymentClientName)
        Me.GrpReturnPayment.Controls.Add(Me.TxtReturnPaymentClientCode)
        Me.GrpReturnPayment.Controls.Add(Me.LblReturnPaymentClient)
        Me.GrpReturnPayment.Controls.Add(Me.TxtPaymentCode)
        Me.GrpReturnPayment.Controls.Add(Me.LblPaymentCode)
        Me.GrpReturnPayment.Controls.Add(Me.LblReturnPaymentVPendente)
        Me.GrpReturnPayment.ForeColor = System.Drawing.Color.Maroon
        Me.GrpReturnPayment.Location = New System.Drawing.Point(12, 8)
        Me.GrpReturnPayment.Name = "GrpReturnPayment"
        Me.GrpReturnPayment.Size = New System.Drawing.Size(920, 75)
        Me.GrpReturnPayment.TabIndex = 2
        Me.GrpReturnPayment.TabStop = False
        Me.GrpReturnPayment.Text = "Devolução"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(663, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Documento"
        '
        'TxtReturnPaymentDocument
        '
        Me.TxtReturnPaymentDocument.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtReturnPaymentDocument.Location = New System.Drawing.Point(731, 45)
        Me.TxtReturnPaymentDocument.Name = "TxtReturnPaymentDocument"
        Me.TxtReturnPaymentDocument.ReadOnly = True
        Me.TxtReturnPaymentDocument.Size = New System.Drawing.Size(183, 20)
        Me.TxtReturnPaymentDocument.TabIndex = 60
        Me.TxtReturnPaymentDocument.TabStop = False
        '
        'NumReturnPaymentVPendente
        '
        Me.NumReturnPaymentVPendente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NumReturnPaymentVPendente.DecimalPlaces = 2
        Me.NumReturnPaymentVPendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumReturnPaymentVPendente.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumReturnPaymentVPendente.Location = New System.Drawing.Point(814, 20)
        Me.NumReturnPaymentVPendente.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumReturnPaymentVPendente.Name = "NumReturnPaymentVPendente"
        Me.NumReturnPaymentVPendente.ReadOnly = True
        Me.NumReturnPaymentVPendente.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NumReturnPaymentVPendente.Size = New System.Drawing.Size(100, 20)
        Me.NumReturnPaymentVPendente.TabIndex = 59
        Me.NumReturnPaymentVPendente.TabStop = False
        '
        'TxtReturnPaymentCode
        '
        Me.TxtReturnPaymentCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtReturnPaymentCode.Location = New System.Drawing.Point(6, 19)
        Me.TxtReturnPaymentCode.Name = "TxtReturnPaymentCode"
        Me.TxtReturnPaymentCode.ReadOnly = True
        Me.TxtReturnPaymentCode.Size = New System.Drawing.Size(128, 20)
        Me.TxtReturnPaymentCode.TabIndex = 58
        Me.TxtReturnPaymentCode.TabStop = False
        '
        'TxtReturnPaymentClientName
        '
        Me.TxtReturnPaymentClientName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReturnPaymentClientName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtReturnPaymentClientName.Location = New System.Drawing.Point(140, 45)
        Me.TxtReturnPaymentClientName.Name = "TxtReturnPaymentClientName"
        Me.TxtReturnPaymentClientName.ReadOnly = True
        Me.TxtReturnPaymentClientName.Size = New System.Drawing.Size(488, 20)
        Me.TxtReturnPaymentClientName.TabIndex = 56
        Me.TxtReturnPaymentClientName.TabStop = False
        '
        'TxtReturnPaymentClientCode
        '
        Me.TxtReturnPaymentClientCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReturnPaymentClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtReturnPaymentClientCode.Location = New System.Drawing.Point(52, 45)
        Me.TxtReturnPaymentClientCode.Name = "TxtReturnPaymentClientCode"
        Me.TxtReturnPaymentClientCode.ReadOnly = True
        Me.TxtReturnPaymentClientCode.Size = New System.Drawing.Size(82, 20)
        Me.TxtReturnPaymentClientCode.TabIndex = 7
        Me.TxtReturnPaymentClientCode.TabStop = False
        '
        'LblReturnPaymentClient
        '
        Me.LblReturnPaymentClient.AutoSize = True
        Me.LblReturnPaymentClient.Location = New System.Drawing.Point(6, 48)
        Me.LblReturnPaymentClient.Name = "LblReturnPaymentClient"
        Me.LblReturnPaymentClient.Size = New System.Drawing.Size(39, 13)
        Me.LblReturnPaymentClient.TabIndex = 6
        Me.LblReturnPaymentClient.Text = "Cliente"
        '
        'TxtPaymentCode
        '
        Me.TxtPaymentCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPaymentCode.Location = New System.Drawing.Point(207, 19)
        Me.TxtPaymentCode.Name = "TxtPaymentCode"
        Me.TxtPaymentCode.ReadOnly = True
        Me.TxtPaymentCode.Size = New System.Drawing.Size(128, 20)
        Me.TxtPaymentCode.TabIndex = 5
        Me.TxtPaymentCode.TabStop = False
        '
        'LblPaymentCode
        '
        Me.LblPaymentCode.AutoSize = True
        Me.LblPaymentCode.Location = New System.Drawing.Point(140, 22)
        Me.LblPaymentCode.Name = "LblPaymentCode"
        Me.LblPaymentCode.Size = New System.Drawing.Size(61, 13)
        Me.LblPaymentCode.TabIndex = 4
        Me.LblPaymentCode.Text = "Pagamento"
        '
        'LblReturnPaymentVPendente
        '
        Me.LblReturnPaymentVPendente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReturnPaymentVPendente.AutoSize = True
        Me.LblReturnPaymentVPendente.Location = New System.Drawing.Point(728, 22)
        Me.LblReturnPaymentVPendente.Name = "LblReturnPaymentVPendente"
        Me.LblReturnPaymentVPendente.Size = New System.Drawing.Size(80, 13)
        Me.LblReturnPaymentVPendente.TabIndex = 2
        Me.LblReturnPaymentVPendente.Text = "Valor Pendente"
        '
        'GrpReturnPaymentSettle
        '
        Me.GrpReturnPaymentSettle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GrpReturnPaymentSettle.Controls.Add(Me.NumReturnPaymentSettleValue)
        Me.GrpReturnPaymentSettle.Controls.Add(Me.Label2)
        Me.GrpReturnPaymentSettle.Controls.Add(Me.BtnSubmit)
        Me.GrpReturnPaymentSettle.Controls.Add(Me.LblReturn)
        Me.GrpReturnPaymentSettle.Controls.Add(Me.DtpReturnPaymentSettleDate)
        Me.GrpReturnPaymentSettle.Controls.Add(Me.Label1)
        Me.GrpReturnPaymentSettle.Controls.Add(Me.TxtReturnPaymentSettleComments)
        Me.GrpReturnPaymentSettle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GrpReturnPaymentSettle.Location = New System.Drawing.Point(12, 89)
        Me.GrpReturnPaymentSettle.Name = "GrpReturnPaymentSettle"
        Me.GrpReturnPaymentSettle.Size = New System.Drawing.Size(920, 99)
        Me.GrpReturnPaymentSettle.TabIndex = 3
        Me.GrpReturnPaymentSettle.TabStop = False
        Me.GrpReturnPaymentSettle.Text = "Liquidação"
        '
        'NumReturnPaymentSettleValue
        '
        Me.NumReturnPaymentSettleValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NumReturnPaymentSettleValue.DecimalPlaces = 2
        Me.NumReturnPaymentSettleValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumReturnPaymentSettleValue.Location = New System.Drawing.Point(814, 20)
        Me.NumReturnPaymentSettleValue.Name = "NumReturnPaymentSettleValue"
        Me.NumReturnPaymentSettleValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NumReturnPaymentSettleValue.Size = New System.Drawing.Size(100, 20)
        Me.NumReturnPaymentSettleValue.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(728, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Valor a Liquidar"
        '
        'BtnSubmit
        '
        Me.BtnSubmit.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnSubmit.Enabled = False
        Me.BtnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSubmit.Image = My.Resources.Resources.agt_action_success
        Me.BtnSubmit.Location = New System.Drawing.Point(814, 42)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(100, 49)
        Me.BtnSubmit.TabIndex = 3
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'LblReturn
        '
        Me.LblReturn.AutoSize = True
        Me.LblReturn.Location = New System.Drawing.Point(543, 22)
        Me.LblReturn.Name = "LblReturn"
        Me.LblReturn.Size = New System.Drawing.Size(85, 13)
        Me.LblReturn.TabIndex = 18
        Me.LblReturn.Text = "Data Liquidação"
        '
        'DtpReturnPaymentSettleDate
        '
        Me.DtpReturnPaymentSettleDate.CustomFormat = "yyyy-MM-dd"
        Me.DtpReturnPaymentSettleDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpReturnPaymentSettleDate.Location = New System.Drawing.Point(634, 20)
        Me.DtpReturnPaymentSettleDate.Name = "DtpReturnPaymentSettleDate"
        Me.DtpReturnPaymentSettleDate.Size = New System.Drawing.Size(88, 20)
        Me.DtpReturnPaymentSettleDate.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Observações"
        '
        'TxtReturnPaymentSettleComments
        '
        Me.TxtReturnPaymentSettleComments.BackColor = System.Drawing.SystemColors.Window
        Me.TxtReturnPaymentSettleComments.Location = New System.Drawing.Point(6, 42)
        Me.TxtReturnPaymentSettleComments.Multiline = True
        Me.TxtReturnPaymentSettleComments.Name = "TxtReturnPaymentSettleComments"
        Me.TxtReturnPaymentSettleComments.Size = New System.Drawing.Size(802, 49)
        Me.TxtReturnPaymentSettleComments.TabIndex = 2
        '
        'FrmReturnPaymentSettle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(944, 192)
        Me.Controls.Add(Me.GrpReturnPaymentSettle)
        Me.Controls.Add(Me.GrpReturnPayment)
        Me.Name = "FrmReturnPaymentSettle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Liquidação de Devolucão de Pagamento"
        Me.GrpReturnPayment.ResumeLayout(False)
        Me.GrpReturnPayment.PerformLayout()
        CType(Me.NumReturnPaymentVPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpReturnPaymentSettle.ResumeLayout(False)
        Me.GrpReturnPaymentSettle.PerformLayout()
        CType(Me.NumReturnPaymentSettleValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpReturnPayment As System.Windows.Forms.GroupBox
    Friend WithEvents TxtReturnPaymentCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtReturnPaymentClientName As System.Windows.Forms.TextBox
    Friend WithEvents TxtReturnPaymentClientCode As System.Windows.Forms.TextBox
    Friend WithEvents LblReturnPaymentClient As System.Windows.Forms.Label
    Friend WithEvents TxtPaymentCode As System.Windows.Forms.TextBox
    Friend WithEvents LblPaymentCode As System.Windows.Forms.Label
    Friend WithEvents LblReturnPaymentVPendente As System.Windows.Forms.Label
    Friend WithEvents GrpReturnPaymentSettle As System.Windows.Forms.GroupBox
    Friend WithEvents LblReturn As System.Windows.Forms.Label
    Friend WithEvents DtpReturnPaymentSettleDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtReturnPaymentSettleComments As System.Windows.Forms.TextBox
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumReturnPaymentSettleValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumReturnPaymentVPendente As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtReturnPaymentDocument As System.Windows.Forms.TextBox
End Class
