<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStockDocImportManualDialog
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
        Me.LblProductCode = New System.Windows.Forms.Label
        Me.TxtWidth = New System.Windows.Forms.TextBox
        Me.TxtQuantity = New System.Windows.Forms.TextBox
        Me.LblHeight = New System.Windows.Forms.Label
        Me.LblWidth = New System.Windows.Forms.Label
        Me.LblQuantity = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtHeight = New System.Windows.Forms.TextBox
        Me.LblCalcMode = New System.Windows.Forms.Label
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnSubmit = New System.Windows.Forms.Button
        Me.PicRowType = New System.Windows.Forms.PictureBox
        Me.LblRowType = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.PicRowType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblProductCode
        '
        Me.LblProductCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProductCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProductCode.Location = New System.Drawing.Point(68, 9)
        Me.LblProductCode.Name = "LblProductCode"
        Me.LblProductCode.Size = New System.Drawing.Size(100, 23)
        Me.LblProductCode.TabIndex = 6
        Me.LblProductCode.Text = "-----"
        Me.LblProductCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtWidth
        '
        Me.TxtWidth.Location = New System.Drawing.Point(87, 19)
        Me.TxtWidth.Name = "TxtWidth"
        Me.TxtWidth.Size = New System.Drawing.Size(75, 20)
        Me.TxtWidth.TabIndex = 1
        Me.TxtWidth.Visible = False
        '
        'TxtQuantity
        '
        Me.TxtQuantity.Location = New System.Drawing.Point(250, 19)
        Me.TxtQuantity.Name = "TxtQuantity"
        Me.TxtQuantity.Size = New System.Drawing.Size(75, 20)
        Me.TxtQuantity.TabIndex = 2
        '
        'LblHeight
        '
        Me.LblHeight.AutoSize = True
        Me.LblHeight.Location = New System.Drawing.Point(47, 42)
        Me.LblHeight.Name = "LblHeight"
        Me.LblHeight.Size = New System.Drawing.Size(34, 13)
        Me.LblHeight.TabIndex = 8
        Me.LblHeight.Text = "Altura"
        Me.LblHeight.Visible = False
        '
        'LblWidth
        '
        Me.LblWidth.AutoSize = True
        Me.LblWidth.Location = New System.Drawing.Point(119, 42)
        Me.LblWidth.Name = "LblWidth"
        Me.LblWidth.Size = New System.Drawing.Size(43, 13)
        Me.LblWidth.TabIndex = 9
        Me.LblWidth.Text = "Largura"
        Me.LblWidth.Visible = False
        '
        'LblQuantity
        '
        Me.LblQuantity.AutoSize = True
        Me.LblQuantity.Location = New System.Drawing.Point(263, 42)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(62, 13)
        Me.LblQuantity.TabIndex = 10
        Me.LblQuantity.Text = "Quantidade"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtHeight)
        Me.GroupBox1.Controls.Add(Me.LblQuantity)
        Me.GroupBox1.Controls.Add(Me.TxtWidth)
        Me.GroupBox1.Controls.Add(Me.LblWidth)
        Me.GroupBox1.Controls.Add(Me.TxtQuantity)
        Me.GroupBox1.Controls.Add(Me.LblHeight)
        Me.GroupBox1.Location = New System.Drawing.Point(68, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(331, 64)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'TxtHeight
        '
        Me.TxtHeight.Location = New System.Drawing.Point(6, 19)
        Me.TxtHeight.Name = "TxtHeight"
        Me.TxtHeight.Size = New System.Drawing.Size(75, 20)
        Me.TxtHeight.TabIndex = 0
        Me.TxtHeight.Visible = False
        '
        'LblCalcMode
        '
        Me.LblCalcMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCalcMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCalcMode.Location = New System.Drawing.Point(330, 13)
        Me.LblCalcMode.Name = "LblCalcMode"
        Me.LblCalcMode.Size = New System.Drawing.Size(69, 19)
        Me.LblCalcMode.TabIndex = 11
        Me.LblCalcMode.Text = "--"
        Me.LblCalcMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = My.Resources.cancel_16
        Me.BtnCancel.Location = New System.Drawing.Point(342, 103)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(50, 42)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSubmit.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BtnSubmit.Image = My.Resources.ok
        Me.BtnSubmit.Location = New System.Drawing.Point(286, 103)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(50, 42)
        Me.BtnSubmit.TabIndex = 3
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'PicRowType
        '
        Me.PicRowType.Image = My.Resources.About
        Me.PicRowType.Location = New System.Drawing.Point(12, 9)
        Me.PicRowType.Name = "PicRowType"
        Me.PicRowType.Size = New System.Drawing.Size(50, 50)
        Me.PicRowType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicRowType.TabIndex = 11
        Me.PicRowType.TabStop = False
        '
        'LblRowType
        '
        Me.LblRowType.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRowType.Location = New System.Drawing.Point(12, 65)
        Me.LblRowType.Name = "LblRowType"
        Me.LblRowType.Size = New System.Drawing.Size(50, 19)
        Me.LblRowType.TabIndex = 5
        Me.LblRowType.Text = "..."
        '
        'FrmStockDocImportManualDialog
        '
        Me.AcceptButton = Me.BtnSubmit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(404, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblRowType)
        Me.Controls.Add(Me.PicRowType)
        Me.Controls.Add(Me.BtnSubmit)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblCalcMode)
        Me.Controls.Add(Me.LblProductCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmStockDocImportManualDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Declaração Manual de Stock"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PicRowType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblProductCode As System.Windows.Forms.Label
    Friend WithEvents TxtWidth As System.Windows.Forms.TextBox
    Friend WithEvents TxtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents LblHeight As System.Windows.Forms.Label
    Friend WithEvents LblWidth As System.Windows.Forms.Label
    Friend WithEvents LblQuantity As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtHeight As System.Windows.Forms.TextBox
    Friend WithEvents LblCalcMode As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents PicRowType As System.Windows.Forms.PictureBox
    Friend WithEvents LblRowType As System.Windows.Forms.Label
End Class
