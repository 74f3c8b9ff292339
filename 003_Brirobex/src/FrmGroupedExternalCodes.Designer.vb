<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGroupedExternalCodes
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
        Me.components = New System.ComponentModel.Container()
        Me.TlbMain = New System.Windows.Forms.ToolStrip()
        Me.BtnCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnRemove = New System.Windows.Forms.ToolStripButton()
        Me.BtnSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.PnlMaster = New System.Windows.Forms.Panel()
        Me.DgvMain = New System.Windows.Forms.DataGridView()
        Me.DgcID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcDescription = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcAmount = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcQuantity = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.MnuMain = New System.Windows.Forms.MenuStrip()
        Me.TxtFind = New System.Windows.Forms.ToolStripTextBox()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.StsMain = New System.Windows.Forms.StatusStrip()
        Me.GrpExternalCodesAvailable = New System.Windows.Forms.GroupBox()
        Me.TxtExternalCodeFind = New System.Windows.Forms.TextBox()
        Me.LstExternalCodesAvailable = New System.Windows.Forms.ListBox()
        Me.GrpDetail = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbExtraServiceProduct = New System.Windows.Forms.ComboBox()
        Me.LblID = New System.Windows.Forms.Label()
        Me.LblAmount3 = New System.Windows.Forms.Label()
        Me.LblAmount2 = New System.Windows.Forms.Label()
        Me.LblAmount1 = New System.Windows.Forms.Label()
        Me.LblAmount = New System.Windows.Forms.Label()
        Me.LblModified = New System.Windows.Forms.Label()
        Me.LblCreated = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChkIsActive = New System.Windows.Forms.CheckBox()
        Me.TxtAmount = New System.Windows.Forms.TextBox()
        Me.ChkHasAmount = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LstExternalCodes = New System.Windows.Forms.ListBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmsExternalCodes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMIUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSTBQuantityLabel = New System.Windows.Forms.ToolStripTextBox()
        Me.TSTBQuantity = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlbMain.SuspendLayout()
        Me.PnlMaster.SuspendLayout()
        CType(Me.DgvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuMain.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.GrpExternalCodesAvailable.SuspendLayout()
        Me.GrpDetail.SuspendLayout()
        Me.CmsExternalCodes.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbMain
        '
        Me.TlbMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlbMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCreate, Me.BtnRemove, Me.BtnSave, Me.BtnCancel})
        Me.TlbMain.Location = New System.Drawing.Point(0, 0)
        Me.TlbMain.Name = "TlbMain"
        Me.TlbMain.Size = New System.Drawing.Size(37, 601)
        Me.TlbMain.TabIndex = 10
        Me.TlbMain.Text = "ToolStrip1"
        '
        'BtnCreate
        '
        Me.BtnCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCreate.Image = My.Resources.Resources.add
        Me.BtnCreate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(34, 36)
        Me.BtnCreate.Text = "Novo Código Externo Agrupado"
        '
        'BtnRemove
        '
        Me.BtnRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRemove.Image = My.Resources.Resources.delete
        Me.BtnRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(34, 36)
        Me.BtnRemove.Text = "Eliminar Código Externo Agrupado"
        '
        'BtnSave
        '
        Me.BtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnSave.Image = My.Resources.Resources.save
        Me.BtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(34, 36)
        Me.BtnSave.Text = "Gravar"
        '
        'BtnCancel
        '
        Me.BtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCancel.Image = My.Resources.Resources.cancel
        Me.BtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(34, 36)
        Me.BtnCancel.Text = "Sair"
        '
        'PnlMaster
        '
        Me.PnlMaster.Controls.Add(Me.DgvMain)
        Me.PnlMaster.Controls.Add(Me.MnuMain)
        Me.PnlMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMaster.Location = New System.Drawing.Point(37, 0)
        Me.PnlMaster.Name = "PnlMaster"
        Me.PnlMaster.Size = New System.Drawing.Size(1027, 601)
        Me.PnlMaster.TabIndex = 1
        '
        'DgvMain
        '
        Me.DgvMain.AllowUserToAddRows = False
        Me.DgvMain.AllowUserToDeleteRows = False
        Me.DgvMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcID, Me.DgcCode, Me.DgcDescription, Me.DgcAmount, Me.DgcQuantity})
        Me.DgvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMain.Location = New System.Drawing.Point(0, 0)
        Me.DgvMain.MultiSelect = False
        Me.DgvMain.Name = "DgvMain"
        Me.DgvMain.ReadOnly = True
        Me.DgvMain.RowHeadersVisible = False
        Me.DgvMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvMain.Size = New System.Drawing.Size(1027, 574)
        Me.DgvMain.TabIndex = 2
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
        Me.DgcCode.Width = 125
        '
        'DgcDescription
        '
        Me.DgcDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcDescription.DataPropertyName = "Description"
        Me.DgcDescription.HeaderText = "Descrição"
        Me.DgcDescription.Name = "DgcDescription"
        Me.DgcDescription.ReadOnly = True
        '
        'DgcAmount
        '
        Me.DgcAmount.DataPropertyName = "Amount"
        Me.DgcAmount.HeaderText = "Preço"
        Me.DgcAmount.Name = "DgcAmount"
        Me.DgcAmount.ReadOnly = True
        Me.DgcAmount.Width = 150
        '
        'DgcQuantity
        '
        Me.DgcQuantity.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DgcQuantity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DgcQuantity.HeaderText = "Quantidade"
        Me.DgcQuantity.MaxInputLength = 4
        Me.DgcQuantity.MaxValue = 9999
        Me.DgcQuantity.MinValue = 1
        Me.DgcQuantity.Name = "DgcQuantity"
        Me.DgcQuantity.ReadOnly = True
        '
        'MnuMain
        '
        Me.MnuMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TxtFind})
        Me.MnuMain.Location = New System.Drawing.Point(0, 574)
        Me.MnuMain.Name = "MnuMain"
        Me.MnuMain.Size = New System.Drawing.Size(1027, 27)
        Me.MnuMain.TabIndex = 0
        Me.MnuMain.Text = "MenuStrip1"
        '
        'TxtFind
        '
        Me.TxtFind.Name = "TxtFind"
        Me.TxtFind.Size = New System.Drawing.Size(575, 23)
        '
        'PnlDetail
        '
        Me.PnlDetail.Controls.Add(Me.StsMain)
        Me.PnlDetail.Controls.Add(Me.GrpExternalCodesAvailable)
        Me.PnlDetail.Controls.Add(Me.GrpDetail)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(37, 0)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(1027, 601)
        Me.PnlDetail.TabIndex = 2
        '
        'StsMain
        '
        Me.StsMain.Location = New System.Drawing.Point(0, 579)
        Me.StsMain.Name = "StsMain"
        Me.StsMain.Size = New System.Drawing.Size(1027, 22)
        Me.StsMain.TabIndex = 8
        Me.StsMain.Text = "StatusStrip1"
        '
        'GrpExternalCodesAvailable
        '
        Me.GrpExternalCodesAvailable.Controls.Add(Me.TxtExternalCodeFind)
        Me.GrpExternalCodesAvailable.Controls.Add(Me.LstExternalCodesAvailable)
        Me.GrpExternalCodesAvailable.Location = New System.Drawing.Point(517, 3)
        Me.GrpExternalCodesAvailable.Name = "GrpExternalCodesAvailable"
        Me.GrpExternalCodesAvailable.Size = New System.Drawing.Size(509, 573)
        Me.GrpExternalCodesAvailable.TabIndex = 4
        Me.GrpExternalCodesAvailable.TabStop = False
        Me.GrpExternalCodesAvailable.Text = "<= Códigos Externos Disponíveis"
        '
        'TxtExternalCodeFind
        '
        Me.TxtExternalCodeFind.Location = New System.Drawing.Point(6, 542)
        Me.TxtExternalCodeFind.Name = "TxtExternalCodeFind"
        Me.TxtExternalCodeFind.Size = New System.Drawing.Size(492, 20)
        Me.TxtExternalCodeFind.TabIndex = 9
        '
        'LstExternalCodesAvailable
        '
        Me.LstExternalCodesAvailable.FormattingEnabled = True
        Me.LstExternalCodesAvailable.Location = New System.Drawing.Point(6, 16)
        Me.LstExternalCodesAvailable.Name = "LstExternalCodesAvailable"
        Me.LstExternalCodesAvailable.Size = New System.Drawing.Size(492, 511)
        Me.LstExternalCodesAvailable.TabIndex = 8
        '
        'GrpDetail
        '
        Me.GrpDetail.Controls.Add(Me.Label6)
        Me.GrpDetail.Controls.Add(Me.CmbExtraServiceProduct)
        Me.GrpDetail.Controls.Add(Me.LblID)
        Me.GrpDetail.Controls.Add(Me.LblAmount3)
        Me.GrpDetail.Controls.Add(Me.LblAmount2)
        Me.GrpDetail.Controls.Add(Me.LblAmount1)
        Me.GrpDetail.Controls.Add(Me.LblAmount)
        Me.GrpDetail.Controls.Add(Me.LblModified)
        Me.GrpDetail.Controls.Add(Me.LblCreated)
        Me.GrpDetail.Controls.Add(Me.Label5)
        Me.GrpDetail.Controls.Add(Me.Label3)
        Me.GrpDetail.Controls.Add(Me.ChkIsActive)
        Me.GrpDetail.Controls.Add(Me.TxtAmount)
        Me.GrpDetail.Controls.Add(Me.ChkHasAmount)
        Me.GrpDetail.Controls.Add(Me.Label4)
        Me.GrpDetail.Controls.Add(Me.LstExternalCodes)
        Me.GrpDetail.Controls.Add(Me.TxtDescription)
        Me.GrpDetail.Controls.Add(Me.Label2)
        Me.GrpDetail.Controls.Add(Me.TxtCode)
        Me.GrpDetail.Controls.Add(Me.Label1)
        Me.GrpDetail.Location = New System.Drawing.Point(3, 3)
        Me.GrpDetail.Name = "GrpDetail"
        Me.GrpDetail.Size = New System.Drawing.Size(508, 573)
        Me.GrpDetail.TabIndex = 3
        Me.GrpDetail.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Serviço Extra"
        '
        'CmbExtraServiceProduct
        '
        Me.CmbExtraServiceProduct.FormattingEnabled = True
        Me.CmbExtraServiceProduct.Location = New System.Drawing.Point(104, 217)
        Me.CmbExtraServiceProduct.Name = "CmbExtraServiceProduct"
        Me.CmbExtraServiceProduct.Size = New System.Drawing.Size(329, 21)
        Me.CmbExtraServiceProduct.TabIndex = 23
        '
        'LblID
        '
        Me.LblID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblID.Location = New System.Drawing.Point(321, 32)
        Me.LblID.Name = "LblID"
        Me.LblID.Size = New System.Drawing.Size(181, 20)
        Me.LblID.TabIndex = 22
        '
        'LblAmount3
        '
        Me.LblAmount3.BackColor = System.Drawing.Color.LightGray
        Me.LblAmount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAmount3.Location = New System.Drawing.Point(136, 194)
        Me.LblAmount3.Name = "LblAmount3"
        Me.LblAmount3.Size = New System.Drawing.Size(15, 20)
        Me.LblAmount3.TabIndex = 21
        '
        'LblAmount2
        '
        Me.LblAmount2.BackColor = System.Drawing.Color.LightGray
        Me.LblAmount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAmount2.Location = New System.Drawing.Point(120, 194)
        Me.LblAmount2.Name = "LblAmount2"
        Me.LblAmount2.Size = New System.Drawing.Size(15, 20)
        Me.LblAmount2.TabIndex = 20
        '
        'LblAmount1
        '
        Me.LblAmount1.BackColor = System.Drawing.Color.LightGray
        Me.LblAmount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAmount1.Location = New System.Drawing.Point(104, 194)
        Me.LblAmount1.Name = "LblAmount1"
        Me.LblAmount1.Size = New System.Drawing.Size(15, 20)
        Me.LblAmount1.TabIndex = 19
        '
        'LblAmount
        '
        Me.LblAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAmount.Location = New System.Drawing.Point(157, 194)
        Me.LblAmount.Name = "LblAmount"
        Me.LblAmount.Size = New System.Drawing.Size(77, 20)
        Me.LblAmount.TabIndex = 18
        '
        'LblModified
        '
        Me.LblModified.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblModified.Location = New System.Drawing.Point(73, 542)
        Me.LblModified.Name = "LblModified"
        Me.LblModified.Size = New System.Drawing.Size(429, 20)
        Me.LblModified.TabIndex = 17
        Me.LblModified.Text = "----------"
        '
        'LblCreated
        '
        Me.LblCreated.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCreated.Location = New System.Drawing.Point(73, 507)
        Me.LblCreated.Name = "LblCreated"
        Me.LblCreated.Size = New System.Drawing.Size(429, 20)
        Me.LblCreated.TabIndex = 16
        Me.LblCreated.Text = "----------"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 543)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Alterado:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 508)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Criado:"
        '
        'ChkIsActive
        '
        Me.ChkIsActive.AutoSize = True
        Me.ChkIsActive.Location = New System.Drawing.Point(446, 171)
        Me.ChkIsActive.Name = "ChkIsActive"
        Me.ChkIsActive.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkIsActive.Size = New System.Drawing.Size(56, 17)
        Me.ChkIsActive.TabIndex = 11
        Me.ChkIsActive.Text = "Ativo"
        Me.ChkIsActive.UseVisualStyleBackColor = True
        '
        'TxtAmount
        '
        Me.TxtAmount.Enabled = False
        Me.TxtAmount.Location = New System.Drawing.Point(6, 194)
        Me.TxtAmount.MaxLength = 8
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Size = New System.Drawing.Size(92, 20)
        Me.TxtAmount.TabIndex = 6
        '
        'ChkHasAmount
        '
        Me.ChkHasAmount.AutoSize = True
        Me.ChkHasAmount.Location = New System.Drawing.Point(6, 171)
        Me.ChkHasAmount.Name = "ChkHasAmount"
        Me.ChkHasAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkHasAmount.Size = New System.Drawing.Size(98, 17)
        Me.ChkHasAmount.TabIndex = 5
        Me.ChkHasAmount.Text = "Preço Manual"
        Me.ChkHasAmount.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(427, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Quantidade | Códigos Externos               | Preço Manual          =>"
        '
        'LstExternalCodes
        '
        Me.LstExternalCodes.FormattingEnabled = True
        Me.LstExternalCodes.Location = New System.Drawing.Point(6, 272)
        Me.LstExternalCodes.Name = "LstExternalCodes"
        Me.LstExternalCodes.Size = New System.Drawing.Size(496, 225)
        Me.LstExternalCodes.TabIndex = 7
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(6, 84)
        Me.TxtDescription.MaxLength = 255
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(496, 65)
        Me.TxtDescription.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Descrição"
        '
        'TxtCode
        '
        Me.TxtCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCode.Location = New System.Drawing.Point(6, 32)
        Me.TxtCode.MaxLength = 30
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(181, 20)
        Me.TxtCode.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Código"
        '
        'CmsExternalCodes
        '
        Me.CmsExternalCodes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIUp, Me.ToolStripSeparator1, Me.TSTBQuantityLabel, Me.TSTBQuantity, Me.ToolStripSeparator2, Me.TSMIDown})
        Me.CmsExternalCodes.Name = "CmsExternalCodes"
        Me.CmsExternalCodes.Size = New System.Drawing.Size(181, 132)
        '
        'TSMIUp
        '
        Me.TSMIUp.Name = "TSMIUp"
        Me.TSMIUp.Size = New System.Drawing.Size(180, 22)
        Me.TSMIUp.Text = "^ (mover cima)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'TSTBQuantityLabel
        '
        Me.TSTBQuantityLabel.Enabled = False
        Me.TSTBQuantityLabel.Name = "TSTBQuantityLabel"
        Me.TSTBQuantityLabel.Size = New System.Drawing.Size(100, 23)
        Me.TSTBQuantityLabel.Text = "quantidade:"
        '
        'TSTBQuantity
        '
        Me.TSTBQuantity.BackColor = System.Drawing.SystemColors.Info
        Me.TSTBQuantity.Name = "TSTBQuantity"
        Me.TSTBQuantity.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'TSMIDown
        '
        Me.TSMIDown.Name = "TSMIDown"
        Me.TSMIDown.Size = New System.Drawing.Size(180, 22)
        Me.TSMIDown.Text = "v (mover baixo)"
        '
        'FrmGroupedExternalCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 601)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMaster)
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.TlbMain)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmGroupedExternalCodes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Codigos Externos Agrupados de Cliente"
        Me.TlbMain.ResumeLayout(False)
        Me.TlbMain.PerformLayout()
        Me.PnlMaster.ResumeLayout(False)
        Me.PnlMaster.PerformLayout()
        CType(Me.DgvMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuMain.ResumeLayout(False)
        Me.MnuMain.PerformLayout()
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlDetail.PerformLayout()
        Me.GrpExternalCodesAvailable.ResumeLayout(False)
        Me.GrpExternalCodesAvailable.PerformLayout()
        Me.GrpDetail.ResumeLayout(False)
        Me.GrpDetail.PerformLayout()
        Me.CmsExternalCodes.ResumeLayout(False)
        Me.CmsExternalCodes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents PnlMaster As System.Windows.Forms.Panel
    Friend WithEvents DgvMain As System.Windows.Forms.DataGridView
    Friend WithEvents MnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents TxtFind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents GrpExternalCodesAvailable As System.Windows.Forms.GroupBox
    Friend WithEvents LstExternalCodesAvailable As System.Windows.Forms.ListBox
    Friend WithEvents GrpDetail As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LstExternalCodes As System.Windows.Forms.ListBox
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StsMain As System.Windows.Forms.StatusStrip
    Friend WithEvents BtnCreate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ChkHasAmount As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtExternalCodeFind As System.Windows.Forms.TextBox
    Friend WithEvents CmsExternalCodes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMIUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSTBQuantity As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TSMIDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSTBQuantityLabel As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ChkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents LblModified As System.Windows.Forms.Label
    Friend WithEvents LblCreated As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblAmount As System.Windows.Forms.Label
    Friend WithEvents LblAmount3 As System.Windows.Forms.Label
    Friend WithEvents LblAmount2 As System.Windows.Forms.Label
    Friend WithEvents LblAmount1 As System.Windows.Forms.Label
    Friend WithEvents LblID As System.Windows.Forms.Label
    Friend WithEvents DgcID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcDescription As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcAmount As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcQuantity As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbExtraServiceProduct As System.Windows.Forms.ComboBox
End Class
