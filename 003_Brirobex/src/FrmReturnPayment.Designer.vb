<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReturnPayment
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
        Me.CmbReasons = New System.Windows.Forms.ComboBox()
        Me.TxtReason = New System.Windows.Forms.TextBox()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.LblReturn = New System.Windows.Forms.Label()
        Me.DtpReturn = New System.Windows.Forms.DateTimePicker()
        Me.DtpDeposit = New System.Windows.Forms.DateTimePicker()
        Me.LblDeposit = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmbReasons
        '
        Me.CmbReasons.FormattingEnabled = True
        Me.CmbReasons.Location = New System.Drawing.Point(12, 39)
        Me.CmbReasons.Name = "CmbReasons"
        Me.CmbReasons.Size = New System.Drawing.Size(600, 21)
        Me.CmbReasons.TabIndex = 2
        '
        'TxtReason
        '
        Me.TxtReason.Location = New System.Drawing.Point(12, 66)
        Me.TxtReason.Multiline = True
        Me.TxtReason.Name = "TxtReason"
        Me.TxtReason.Size = New System.Drawing.Size(519, 61)
        Me.TxtReason.TabIndex = 3
        '
        'BtnSubmit
        '
        Me.BtnSubmit.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnSubmit.Enabled = False
        Me.BtnSubmit.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSubmit.Image = My.Resources.Resources.agt_action_success
        Me.BtnSubmit.Location = New System.Drawing.Point(537, 66)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(75, 61)
        Me.BtnSubmit.TabIndex = 4
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'LblReturn
        '
        Me.LblReturn.AutoSize = True
        Me.LblReturn.Location = New System.Drawing.Point(431, 18)
        Me.LblReturn.Name = "LblReturn"
        Me.LblReturn.Size = New System.Drawing.Size(82, 13)
        Me.LblReturn.TabIndex = 10
        Me.LblReturn.Text = "Data Devolução"
        '
        'DtpReturn
        '
        Me.DtpReturn.CustomFormat = "yyyy-MM-dd"
        Me.DtpReturn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpReturn.Location = New System.Drawing.Point(519, 12)
        Me.DtpReturn.Name = "DtpReturn"
        Me.DtpReturn.Size = New System.Drawing.Size(93, 21)
        Me.DtpReturn.TabIndex = 1
        '
        'DtpDeposit
        '
        Me.DtpDeposit.CustomFormat = "yyyy-MM-dd"
        Me.DtpDeposit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDeposit.Location = New System.Drawing.Point(93, 12)
        Me.DtpDeposit.Name = "DtpDeposit"
        Me.DtpDeposit.Size = New System.Drawing.Size(93, 21)
        Me.DtpDeposit.TabIndex = 0
        '
        'LblDeposit
        '
        Me.LblDeposit.AutoSize = True
        Me.LblDeposit.Location = New System.Drawing.Point(12, 18)
        Me.LblDeposit.Name = "LblDeposit"
        Me.LblDeposit.Size = New System.Drawing.Size(75, 13)
        Me.LblDeposit.TabIndex = 9
        Me.LblDeposit.Text = "Data Depósito"
        '
        'FrmReturnPayment
        '
        Me.AcceptButton = Me.BtnSubmit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(624, 135)
        Me.Controls.Add(Me.LblReturn)
        Me.Controls.Add(Me.DtpReturn)
        Me.Controls.Add(Me.DtpDeposit)
        Me.Controls.Add(Me.LblDeposit)
        Me.Controls.Add(Me.BtnSubmit)
        Me.Controls.Add(Me.TxtReason)
        Me.Controls.Add(Me.CmbReasons)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmReturnPayment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Devolucão de Pagamento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmbReasons As System.Windows.Forms.ComboBox
    Friend WithEvents TxtReason As System.Windows.Forms.TextBox
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents LblReturn As System.Windows.Forms.Label
    Friend WithEvents DtpReturn As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDeposit As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDeposit As System.Windows.Forms.Label
End Class
