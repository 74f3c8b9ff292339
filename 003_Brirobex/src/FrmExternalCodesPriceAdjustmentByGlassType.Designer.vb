<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExternalCodesPriceAdjustment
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GrpFilter = New System.Windows.Forms.GroupBox()
        Me.TxtPriceMax = New System.Windows.Forms.TextBox()
        Me.TxtPriceMin = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbGlassCode = New System.Windows.Forms.ComboBox()
        Me.BtnAll = New System.Windows.Forms.Button()
        Me.BtnNone = New System.Windows.Forms.Button()
        Me.BtnFilterClose = New System.Windows.Forms.Button()
        Me.LblGlassCode = New System.Windows.Forms.Label()
        Me.TxtCustomerName = New System.Windows.Forms.TextBox()
        Me.TxtCustomerCode = New System.Windows.Forms.TextBox()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.TxtPriceAdjustment = New System.Windows.Forms.TextBox()
        Me.BtnPreview = New System.Windows.Forms.Button()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.DgvData = New System.Windows.Forms.DataGridView()
        Me.GrpOperation = New System.Windows.Forms.GroupBox()
        Me.RadPriceGlassAdjustmentGlassM2 = New System.Windows.Forms.RadioButton()
        Me.RadPriceGlassAdjustmentGlass = New System.Windows.Forms.RadioButton()
        Me.RadPriceAdjustmentCE = New System.Windows.Forms.RadioButton()
        Me.GrpOperationType = New System.Windows.Forms.GroupBox()
        Me.RadOperationTypeValue = New System.Windows.Forms.RadioButton()
        Me.RadOperationTypePercent = New System.Windows.Forms.RadioButton()
        Me.BtnGo = New System.Windows.Forms.Button()
        Me.DgcID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcProductCode2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcProductCode3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcAreaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcGlassCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcNewAmount = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.GrpFilter.SuspendLayout()
        CType(Me.DgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOperation.SuspendLayout()
        Me.GrpOperationType.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.TxtPriceMax)
        Me.GrpFilter.Controls.Add(Me.TxtPriceMin)
        Me.GrpFilter.Controls.Add(Me.Label1)
        Me.GrpFilter.Controls.Add(Me.CmbGlassCode)
        Me.GrpFilter.Controls.Add(Me.BtnFilterClose)
        Me.GrpFilter.Controls.Add(Me.LblGlassCode)
        Me.GrpFilter.Controls.Add(Me.TxtCustomerName)
        Me.GrpFilter.Controls.Add(Me.TxtCustomerCode)
        Me.GrpFilter.Controls.Add(Me.LblCustomer)
        Me.GrpFilter.Location = New System.Drawing.Point(12, 12)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(915, 40)
        Me.GrpFilter.TabIndex = 0
        Me.GrpFilter.TabStop = False
        '
        'TxtPriceMax
        '
        Me.TxtPriceMax.Enabled = False
        Me.TxtPriceMax.Location = New System.Drawing.Point(813, 13)
        Me.TxtPriceMax.MaxLength = 8
        Me.TxtPriceMax.Name = "TxtPriceMax"
        Me.TxtPriceMax.Size = New System.Drawing.Size(56, 20)
        Me.TxtPriceMax.TabIndex = 8
        Me.TxtPriceMax.Text = "99999.99"
        Me.TxtPriceMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPriceMin
        '
        Me.TxtPriceMin.Enabled = False
        Me.TxtPriceMin.Location = New System.Drawing.Point(751, 13)
        Me.TxtPriceMin.MaxLength = 8
        Me.TxtPriceMin.Name = "TxtPriceMin"
        Me.TxtPriceMin.Size = New System.Drawing.Size(56, 20)
        Me.TxtPriceMin.TabIndex = 7
        Me.TxtPriceMin.Text = "0"
        Me.TxtPriceMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(707, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Preço:"
        '
        'CmbGlassCode
        '
        Me.CmbGlassCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGlassCode.Enabled = False
        Me.CmbGlassCode.FormattingEnabled = True
        Me.CmbGlassCode.Location = New System.Drawing.Point(580, 13)
        Me.CmbGlassCode.Name = "CmbGlassCode"
        Me.CmbGlassCode.Size = New System.Drawing.Size(121, 21)
        Me.CmbGlassCode.TabIndex = 5
        '
        'BtnAll
        '
        Me.BtnAll.Enabled = False
        Me.BtnAll.Location = New System.Drawing.Point(1028, 23)
        Me.BtnAll.Name = "BtnAll"
        Me.BtnAll.Size = New System.Drawing.Size(44, 23)
        Me.BtnAll.TabIndex = 10
        Me.BtnAll.Text = "Tudo"
        Me.BtnAll.UseVisualStyleBackColor = True
        '
        'BtnNone
        '
        Me.BtnNone.Enabled = False
        Me.BtnNone.Location = New System.Drawing.Point(978, 23)
        Me.BtnNone.Name = "BtnNone"
        Me.BtnNone.Size = New System.Drawing.Size(44, 23)
        Me.BtnNone.TabIndex = 9
        Me.BtnNone.Text = "Nada"
        Me.BtnNone.UseVisualStyleBackColor = True
        '
        'BtnFilterClose
        '
        Me.BtnFilterClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFilterClose.BackgroundImage = My.Resources.Resources.lock
        Me.BtnFilterClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnFilterClose.Enabled = False
        Me.BtnFilterClose.FlatAppearance.BorderSize = 0
        Me.BtnFilterClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFilterClose.ForeColor = System.Drawing.Color.White
        Me.BtnFilterClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnFilterClose.Location = New System.Drawing.Point(888, 10)
        Me.BtnFilterClose.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnFilterClose.Name = "BtnFilterClose"
        Me.BtnFilterClose.Size = New System.Drawing.Size(24, 24)
        Me.BtnFilterClose.TabIndex = 11
        Me.BtnFilterClose.UseVisualStyleBackColor = True
        '
        'LblGlassCode
        '
        Me.LblGlassCode.AutoSize = True
        Me.LblGlassCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblGlassCode.Location = New System.Drawing.Point(540, 16)
        Me.LblGlassCode.Name = "LblGlassCode"
        Me.LblGlassCode.Size = New System.Drawing.Size(34, 13)
        Me.LblGlassCode.TabIndex = 4
        Me.LblGlassCode.Text = "Vidro:"
        '
        'TxtCustomerName
        '
        Me.TxtCustomerName.Location = New System.Drawing.Point(140, 13)
        Me.TxtCustomerName.Name = "TxtCustomerName"
        Me.TxtCustomerName.ReadOnly = True
        Me.TxtCustomerName.Size = New System.Drawing.Size(394, 20)
        Me.TxtCustomerName.TabIndex = 3
        '
        'TxtCustomerCode
        '
        Me.TxtCustomerCode.Location = New System.Drawing.Point(54, 13)
        Me.TxtCustomerCode.Name = "TxtCustomerCode"
        Me.TxtCustomerCode.ReadOnly = True
        Me.TxtCustomerCode.Size = New System.Drawing.Size(80, 20)
        Me.TxtCustomerCode.TabIndex = 2
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblCustomer.Location = New System.Drawing.Point(6, 16)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(42, 13)
        Me.LblCustomer.TabIndex = 1
        Me.LblCustomer.Text = "Cliente:"
        '
        'TxtPriceAdjustment
        '
        Me.TxtPriceAdjustment.Enabled = False
        Me.TxtPriceAdjustment.Location = New System.Drawing.Point(330, 13)
        Me.TxtPriceAdjustment.MaxLength = 6
        Me.TxtPriceAdjustment.Name = "TxtPriceAdjustment"
        Me.TxtPriceAdjustment.Size = New System.Drawing.Size(56, 20)
        Me.TxtPriceAdjustment.TabIndex = 16
        '
        'BtnPreview
        '
        Me.BtnPreview.Enabled = False
        Me.BtnPreview.Location = New System.Drawing.Point(392, 11)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(81, 23)
        Me.BtnPreview.TabIndex = 17
        Me.BtnPreview.Text = "Pré-Visualizar"
        Me.BtnPreview.UseVisualStyleBackColor = True
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Enabled = False
        Me.BtnSubmit.Location = New System.Drawing.Point(752, 11)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(153, 23)
        Me.BtnSubmit.TabIndex = 18
        Me.BtnSubmit.Text = "Confirmar"
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'DgvData
        '
        Me.DgvData.AllowUserToAddRows = False
        Me.DgvData.AllowUserToDeleteRows = False
        Me.DgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcID, Me.DgcCode, Me.DgcType, Me.DgcProductCode, Me.DgcProductCode2, Me.DgcProductCode3, Me.DgcWidth, Me.DgcHeight, Me.DgcArea, Me.DgcAreaTotal, Me.DgcGlassCount, Me.DgcAmount, Me.DgcSelected, Me.DgcNewAmount})
        Me.DgvData.Location = New System.Drawing.Point(12, 58)
        Me.DgvData.MultiSelect = False
        Me.DgvData.Name = "DgvData"
        Me.DgvData.ReadOnly = True
        Me.DgvData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvData.Size = New System.Drawing.Size(1060, 445)
        Me.DgvData.TabIndex = 12
        '
        'GrpOperation
        '
        Me.GrpOperation.Controls.Add(Me.RadPriceGlassAdjustmentGlassM2)
        Me.GrpOperation.Controls.Add(Me.RadPriceGlassAdjustmentGlass)
        Me.GrpOperation.Controls.Add(Me.RadPriceAdjustmentCE)
        Me.GrpOperation.Controls.Add(Me.BtnSubmit)
        Me.GrpOperation.Controls.Add(Me.BtnPreview)
        Me.GrpOperation.Controls.Add(Me.TxtPriceAdjustment)
        Me.GrpOperation.Enabled = False
        Me.GrpOperation.Location = New System.Drawing.Point(161, 509)
        Me.GrpOperation.Name = "GrpOperation"
        Me.GrpOperation.Size = New System.Drawing.Size(911, 40)
        Me.GrpOperation.TabIndex = 13
        Me.GrpOperation.TabStop = False
        '
        'RadPriceGlassAdjustmentGlassM2
        '
        Me.RadPriceGlassAdjustmentGlassM2.AutoSize = True
        Me.RadPriceGlassAdjustmentGlassM2.Enabled = False
        Me.RadPriceGlassAdjustmentGlassM2.Location = New System.Drawing.Point(207, 14)
        Me.RadPriceGlassAdjustmentGlassM2.Name = "RadPriceGlassAdjustmentGlassM2"
        Me.RadPriceGlassAdjustmentGlassM2.Size = New System.Drawing.Size(117, 17)
        Me.RadPriceGlassAdjustmentGlassM2.TabIndex = 19
        Me.RadPriceGlassAdjustmentGlassM2.TabStop = True
        Me.RadPriceGlassAdjustmentGlassM2.Text = "Ajuste por M2 Vidro"
        Me.RadPriceGlassAdjustmentGlassM2.UseVisualStyleBackColor = True
        '
        'RadPriceGlassAdjustmentGlass
        '
        Me.RadPriceGlassAdjustmentGlass.AutoSize = True
        Me.RadPriceGlassAdjustmentGlass.Enabled = False
        Me.RadPriceGlassAdjustmentGlass.Location = New System.Drawing.Point(102, 14)
        Me.RadPriceGlassAdjustmentGlass.Name = "RadPriceGlassAdjustmentGlass"
        Me.RadPriceGlassAdjustmentGlass.Size = New System.Drawing.Size(99, 17)
        Me.RadPriceGlassAdjustmentGlass.TabIndex = 15
        Me.RadPriceGlassAdjustmentGlass.TabStop = True
        Me.RadPriceGlassAdjustmentGlass.Text = "Ajuste por Vidro"
        Me.RadPriceGlassAdjustmentGlass.UseVisualStyleBackColor = True
        '
        'RadPriceAdjustmentCE
        '
        Me.RadPriceAdjustmentCE.AutoSize = True
        Me.RadPriceAdjustmentCE.Enabled = False
        Me.RadPriceAdjustmentCE.Location = New System.Drawing.Point(6, 14)
        Me.RadPriceAdjustmentCE.Name = "RadPriceAdjustmentCE"
        Me.RadPriceAdjustmentCE.Size = New System.Drawing.Size(90, 17)
        Me.RadPriceAdjustmentCE.TabIndex = 14
        Me.RadPriceAdjustmentCE.TabStop = True
        Me.RadPriceAdjustmentCE.Text = "Ajuste Por CE"
        Me.RadPriceAdjustmentCE.UseVisualStyleBackColor = True
        '
        'GrpOperationType
        '
        Me.GrpOperationType.Controls.Add(Me.RadOperationTypeValue)
        Me.GrpOperationType.Controls.Add(Me.RadOperationTypePercent)
        Me.GrpOperationType.Enabled = False
        Me.GrpOperationType.Location = New System.Drawing.Point(39, 509)
        Me.GrpOperationType.Name = "GrpOperationType"
        Me.GrpOperationType.Size = New System.Drawing.Size(116, 40)
        Me.GrpOperationType.TabIndex = 19
        Me.GrpOperationType.TabStop = False
        '
        'RadOperationTypeValue
        '
        Me.RadOperationTypeValue.AutoSize = True
        Me.RadOperationTypeValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadOperationTypeValue.Location = New System.Drawing.Point(79, 14)
        Me.RadOperationTypeValue.Name = "RadOperationTypeValue"
        Me.RadOperationTypeValue.Size = New System.Drawing.Size(33, 20)
        Me.RadOperationTypeValue.TabIndex = 16
        Me.RadOperationTypeValue.TabStop = True
        Me.RadOperationTypeValue.Text = "€"
        Me.RadOperationTypeValue.UseVisualStyleBackColor = True
        '
        'RadOperationTypePercent
        '
        Me.RadOperationTypePercent.AutoSize = True
        Me.RadOperationTypePercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadOperationTypePercent.Location = New System.Drawing.Point(6, 14)
        Me.RadOperationTypePercent.Name = "RadOperationTypePercent"
        Me.RadOperationTypePercent.Size = New System.Drawing.Size(38, 20)
        Me.RadOperationTypePercent.TabIndex = 15
        Me.RadOperationTypePercent.TabStop = True
        Me.RadOperationTypePercent.Text = "%"
        Me.RadOperationTypePercent.UseVisualStyleBackColor = True
        '
        'BtnGo
        '
        Me.BtnGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGo.BackgroundImage = My.Resources.Resources.right2
        Me.BtnGo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnGo.Enabled = False
        Me.BtnGo.FlatAppearance.BorderSize = 0
        Me.BtnGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnGo.ForeColor = System.Drawing.Color.White
        Me.BtnGo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnGo.Location = New System.Drawing.Point(12, 521)
        Me.BtnGo.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGo.Name = "BtnGo"
        Me.BtnGo.Size = New System.Drawing.Size(24, 24)
        Me.BtnGo.TabIndex = 20
        Me.BtnGo.UseVisualStyleBackColor = True
        '
        'DgcID
        '
        Me.DgcID.DataPropertyName = "ID"
        Me.DgcID.HeaderText = "ID"
        Me.DgcID.Name = "DgcID"
        Me.DgcID.ReadOnly = True
        Me.DgcID.Visible = False
        '
        'DgcCode
        '
        Me.DgcCode.DataPropertyName = "Code"
        Me.DgcCode.HeaderText = "Código"
        Me.DgcCode.Name = "DgcCode"
        Me.DgcCode.ReadOnly = True
        '
        'DgcType
        '
        Me.DgcType.DataPropertyName = "Type"
        Me.DgcType.HeaderText = "Tipo"
        Me.DgcType.Name = "DgcType"
        Me.DgcType.ReadOnly = True
        Me.DgcType.Width = 40
        '
        'DgcProductCode
        '
        Me.DgcProductCode.DataPropertyName = "ProductCode"
        Me.DgcProductCode.HeaderText = "V1"
        Me.DgcProductCode.Name = "DgcProductCode"
        Me.DgcProductCode.ReadOnly = True
        Me.DgcProductCode.Width = 90
        '
        'DgcProductCode2
        '
        Me.DgcProductCode2.DataPropertyName = "ProductCode2"
        Me.DgcProductCode2.HeaderText = "V2"
        Me.DgcProductCode2.Name = "DgcProductCode2"
        Me.DgcProductCode2.ReadOnly = True
        Me.DgcProductCode2.Width = 90
        '
        'DgcProductCode3
        '
        Me.DgcProductCode3.DataPropertyName = "ProductCode3"
        Me.DgcProductCode3.HeaderText = "V3"
        Me.DgcProductCode3.Name = "DgcProductCode3"
        Me.DgcProductCode3.ReadOnly = True
        Me.DgcProductCode3.Width = 90
        '
        'DgcWidth
        '
        Me.DgcWidth.DataPropertyName = "Width"
        Me.DgcWidth.HeaderText = "X"
        Me.DgcWidth.Name = "DgcWidth"
        Me.DgcWidth.ReadOnly = True
        Me.DgcWidth.Width = 60
        '
        'DgcHeight
        '
        Me.DgcHeight.DataPropertyName = "Height"
        Me.DgcHeight.HeaderText = "Y"
        Me.DgcHeight.Name = "DgcHeight"
        Me.DgcHeight.ReadOnly = True
        Me.DgcHeight.Width = 60
        '
        'DgcArea
        '
        Me.DgcArea.DataPropertyName = "Area"
        Me.DgcArea.HeaderText = "Área"
        Me.DgcArea.Name = "DgcArea"
        Me.DgcArea.ReadOnly = True
        Me.DgcArea.Width = 70
        '
        'DgcAreaTotal
        '
        Me.DgcAreaTotal.DataPropertyName = "AreaTotal"
        Me.DgcAreaTotal.HeaderText = "Área Total"
        Me.DgcAreaTotal.Name = "DgcAreaTotal"
        Me.DgcAreaTotal.ReadOnly = True
        '
        'DgcGlassCount
        '
        Me.DgcGlassCount.DataPropertyName = "GlassCount"
        DataGridViewCellStyle1.Format = "P1"
        Me.DgcGlassCount.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgcGlassCount.HeaderText = "Vidro/CE"
        Me.DgcGlassCount.Name = "DgcGlassCount"
        Me.DgcGlassCount.ReadOnly = True
        Me.DgcGlassCount.Width = 70
        '
        'DgcAmount
        '
        Me.DgcAmount.DataPropertyName = "Amount"
        Me.DgcAmount.HeaderText = "Preço"
        Me.DgcAmount.Name = "DgcAmount"
        Me.DgcAmount.ReadOnly = True
        '
        'DgcSelected
        '
        Me.DgcSelected.HeaderText = "S"
        Me.DgcSelected.Name = "DgcSelected"
        Me.DgcSelected.ReadOnly = True
        Me.DgcSelected.Width = 30
        '
        'DgcNewAmount
        '
        Me.DgcNewAmount.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DgcNewAmount.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DgcNewAmount.HeaderText = "Novo Preço"
        Me.DgcNewAmount.Increment = 1.0R
        Me.DgcNewAmount.MaxInputLength = 12
        Me.DgcNewAmount.Name = "DgcNewAmount"
        Me.DgcNewAmount.ReadOnly = True
        Me.DgcNewAmount.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'FrmExternalCodesPriceAdjustment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 561)
        Me.Controls.Add(Me.BtnGo)
        Me.Controls.Add(Me.GrpOperationType)
        Me.Controls.Add(Me.GrpOperation)
        Me.Controls.Add(Me.DgvData)
        Me.Controls.Add(Me.GrpFilter)
        Me.Controls.Add(Me.BtnAll)
        Me.Controls.Add(Me.BtnNone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExternalCodesPriceAdjustment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Códigos Externos - Ajuste de Preço"
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpFilter.PerformLayout()
        CType(Me.DgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOperation.ResumeLayout(False)
        Me.GrpOperation.PerformLayout()
        Me.GrpOperationType.ResumeLayout(False)
        Me.GrpOperationType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents TxtCustomerCode As System.Windows.Forms.TextBox
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents LblGlassCode As System.Windows.Forms.Label
    Friend WithEvents BtnFilterClose As System.Windows.Forms.Button
    Friend WithEvents TxtPriceAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents BtnPreview As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents DgvData As System.Windows.Forms.DataGridView
    Friend WithEvents GrpOperation As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAll As System.Windows.Forms.Button
    Friend WithEvents BtnNone As System.Windows.Forms.Button
    Friend WithEvents CmbGlassCode As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPriceMax As System.Windows.Forms.TextBox
    Friend WithEvents TxtPriceMin As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadPriceGlassAdjustmentGlass As System.Windows.Forms.RadioButton
    Friend WithEvents RadPriceAdjustmentCE As System.Windows.Forms.RadioButton
    Friend WithEvents RadPriceGlassAdjustmentGlassM2 As System.Windows.Forms.RadioButton
    Friend WithEvents GrpOperationType As System.Windows.Forms.GroupBox
    Friend WithEvents RadOperationTypeValue As System.Windows.Forms.RadioButton
    Friend WithEvents RadOperationTypePercent As System.Windows.Forms.RadioButton
    Friend WithEvents BtnGo As System.Windows.Forms.Button
    Friend WithEvents DgcID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcProductCode2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcProductCode3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcAreaTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcGlassCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcNewAmount As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
End Class
