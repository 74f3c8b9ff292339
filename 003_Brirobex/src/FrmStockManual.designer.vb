<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStockManual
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
        Me.CmbPlace = New System.Windows.Forms.ComboBox()
        Me.GrpPlace = New System.Windows.Forms.GroupBox()
        Me.DgvData = New System.Windows.Forms.DataGridView()
        Me.DgcProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcHeight = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.DgcWidth = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.DgcProductFound = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcStock = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.DgcOperation = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DgcQuantity = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.DgcReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpProduct = New System.Windows.Forms.GroupBox()
        Me.lblMeasurementUnitCode = New System.Windows.Forms.Label()
        Me.LblProductDescription = New System.Windows.Forms.Label()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.GrpPlace.SuspendLayout()
        CType(Me.DgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmbPlace
        '
        Me.CmbPlace.FormattingEnabled = True
        Me.CmbPlace.Items.AddRange(New Object() {"Armazém", "Lixo"})
        Me.CmbPlace.Location = New System.Drawing.Point(6, 19)
        Me.CmbPlace.Name = "CmbPlace"
        Me.CmbPlace.Size = New System.Drawing.Size(121, 21)
        Me.CmbPlace.TabIndex = 1
        '
        'GrpPlace
        '
        Me.GrpPlace.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpPlace.Controls.Add(Me.CmbPlace)
        Me.GrpPlace.Location = New System.Drawing.Point(12, 12)
        Me.GrpPlace.Name = "GrpPlace"
        Me.GrpPlace.Size = New System.Drawing.Size(960, 51)
        Me.GrpPlace.TabIndex = 0
        Me.GrpPlace.TabStop = False
        Me.GrpPlace.Text = "Local"
        '
        'DgvData
        '
        Me.DgvData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcProductCode, Me.DgcHeight, Me.DgcWidth, Me.DgcProductFound, Me.DgcStock, Me.DgcOperation, Me.DgcQuantity, Me.DgcReason})
        Me.DgvData.Enabled = False
        Me.DgvData.Location = New System.Drawing.Point(12, 69)
        Me.DgvData.Name = "DgvData"
        Me.DgvData.Size = New System.Drawing.Size(960, 461)
        Me.DgvData.TabIndex = 2
        '
        'DgcProductCode
        '
        Me.DgcProductCode.HeaderText = "Produto"
        Me.DgcProductCode.MaxInputLength = 30
        Me.DgcProductCode.Name = "DgcProductCode"
        Me.DgcProductCode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcProductCode.Width = 125
        '
        'DgcHeight
        '
        Me.DgcHeight.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgcHeight.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DgcHeight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DgcHeight.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.DgcHeight.HeaderText = "Altura"
        Me.DgcHeight.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.DgcHeight.MaxInputLength = 4
        Me.DgcHeight.MaxValue = 9999
        Me.DgcHeight.MinValue = 0
        Me.DgcHeight.Name = "DgcHeight"
        Me.DgcHeight.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcHeight.Width = 50
        '
        'DgcWidth
        '
        Me.DgcWidth.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgcWidth.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DgcWidth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DgcWidth.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.DgcWidth.HeaderText = "Largura"
        Me.DgcWidth.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.DgcWidth.MaxInputLength = 4
        Me.DgcWidth.MaxValue = 9999
        Me.DgcWidth.MinValue = 0
        Me.DgcWidth.Name = "DgcWidth"
        Me.DgcWidth.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcWidth.Width = 50
        '
        'DgcProductFound
        '
        Me.DgcProductFound.HeaderText = ""
        Me.DgcProductFound.MaxInputLength = 1
        Me.DgcProductFound.Name = "DgcProductFound"
        Me.DgcProductFound.ReadOnly = True
        Me.DgcProductFound.ToolTipText = "Stock"
        Me.DgcProductFound.Width = 30
        '
        'DgcStock
        '
        Me.DgcStock.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgcStock.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DgcStock.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DgcStock.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.DgcStock.HeaderText = "Stock"
        Me.DgcStock.Increment = 1.0R
        Me.DgcStock.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.DgcStock.MaxInputLength = 12
        Me.DgcStock.MaxValue = 99999999.999R
        Me.DgcStock.MinValue = -99999999.999R
        Me.DgcStock.Name = "DgcStock"
        Me.DgcStock.ReadOnly = True
        Me.DgcStock.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcStock.Width = 75
        '
        'DgcOperation
        '
        Me.DgcOperation.HeaderText = "+/-"
        Me.DgcOperation.Items.AddRange(New Object() {"+", "-"})
        Me.DgcOperation.Name = "DgcOperation"
        Me.DgcOperation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcOperation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcOperation.ToolTipText = "Operação"
        Me.DgcOperation.Width = 50
        '
        'DgcQuantity
        '
        Me.DgcQuantity.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgcQuantity.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DgcQuantity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DgcQuantity.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.DgcQuantity.HeaderText = "Quantidade"
        Me.DgcQuantity.Increment = 1.0R
        Me.DgcQuantity.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.DgcQuantity.MaxInputLength = 12
        Me.DgcQuantity.MaxValue = 99999999.999R
        Me.DgcQuantity.MinValue = -99999999.999R
        Me.DgcQuantity.Name = "DgcQuantity"
        Me.DgcQuantity.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcQuantity.Width = 75
        '
        'DgcReason
        '
        Me.DgcReason.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcReason.HeaderText = "Justificação"
        Me.DgcReason.Name = "DgcReason"
        '
        'GrpProduct
        '
        Me.GrpProduct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpProduct.Controls.Add(Me.lblMeasurementUnitCode)
        Me.GrpProduct.Controls.Add(Me.LblProductDescription)
        Me.GrpProduct.Location = New System.Drawing.Point(12, 535)
        Me.GrpProduct.Name = "GrpProduct"
        Me.GrpProduct.Size = New System.Drawing.Size(848, 39)
        Me.GrpProduct.TabIndex = 3
        Me.GrpProduct.TabStop = False
        '
        'lblMeasurementUnitCode
        '
        Me.lblMeasurementUnitCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMeasurementUnitCode.AutoSize = True
        Me.lblMeasurementUnitCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasurementUnitCode.ForeColor = System.Drawing.Color.Blue
        Me.lblMeasurementUnitCode.Location = New System.Drawing.Point(823, 16)
        Me.lblMeasurementUnitCode.Name = "lblMeasurementUnitCode"
        Me.lblMeasurementUnitCode.Size = New System.Drawing.Size(19, 13)
        Me.lblMeasurementUnitCode.TabIndex = 5
        Me.lblMeasurementUnitCode.Text = "---"
        '
        'LblProductDescription
        '
        Me.LblProductDescription.AutoSize = True
        Me.LblProductDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblProductDescription.Location = New System.Drawing.Point(6, 16)
        Me.LblProductDescription.Name = "LblProductDescription"
        Me.LblProductDescription.Size = New System.Drawing.Size(16, 13)
        Me.LblProductDescription.TabIndex = 4
        Me.LblProductDescription.Text = "---"
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSubmit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnSubmit.Enabled = False
        Me.BtnSubmit.Image = My.Resources.Resources.ok
        Me.BtnSubmit.Location = New System.Drawing.Point(866, 536)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(50, 42)
        Me.BtnSubmit.TabIndex = 6
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = My.Resources.Resources.cancel_16
        Me.BtnCancel.Location = New System.Drawing.Point(922, 536)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(50, 42)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmStockManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 586)
        Me.Controls.Add(Me.BtnSubmit)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.GrpProduct)
        Me.Controls.Add(Me.DgvData)
        Me.Controls.Add(Me.GrpPlace)
        Me.Name = "FrmStockManual"
        Me.Text = "Atualização Manual de Stock"
        Me.GrpPlace.ResumeLayout(False)
        CType(Me.DgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpProduct.ResumeLayout(False)
        Me.GrpProduct.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmbPlace As System.Windows.Forms.ComboBox
    Friend WithEvents GrpPlace As System.Windows.Forms.GroupBox
    Friend WithEvents DgvData As System.Windows.Forms.DataGridView
    Friend WithEvents GrpProduct As System.Windows.Forms.GroupBox
    Friend WithEvents lblMeasurementUnitCode As System.Windows.Forms.Label
    Friend WithEvents LblProductDescription As System.Windows.Forms.Label
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents DgcProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcHeight As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents DgcWidth As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents DgcProductFound As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcStock As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents DgcOperation As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgcQuantity As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents DgcReason As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
