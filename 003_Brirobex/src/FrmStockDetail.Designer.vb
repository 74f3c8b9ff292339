<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStockDetail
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
        Me.GrpStockHeader = New System.Windows.Forms.GroupBox
        Me.BtnStockHeaderEntityCode9 = New System.Windows.Forms.Button
        Me.TxtStockHeaderEntityCode9 = New System.Windows.Forms.TextBox
        Me.BtnStockHeaderEntityCode0 = New System.Windows.Forms.Button
        Me.LblStockHeaderEntity9 = New System.Windows.Forms.Label
        Me.LblStockHeaderEntity0 = New System.Windows.Forms.Label
        Me.LblStockHeaderIsActive = New System.Windows.Forms.Label
        Me.TxtStockHeaderEntityName = New System.Windows.Forms.TextBox
        Me.TxtStockHeaderEntityCode0 = New System.Windows.Forms.TextBox
        Me.LblStockHeaderArrow = New System.Windows.Forms.Label
        Me.PicStockHeaderMapPoint9 = New System.Windows.Forms.PictureBox
        Me.PicStockHeaderMapPoint0 = New System.Windows.Forms.PictureBox
        Me.LblStockHeaderDocDate = New System.Windows.Forms.Label
        Me.LblStockHeaderDocTypeDescription = New System.Windows.Forms.Label
        Me.TxtStockHeaderCode = New System.Windows.Forms.TextBox
        Me.TstDownPayments = New System.Windows.Forms.ToolStrip
        Me.BtnToolbarSave = New System.Windows.Forms.ToolStripButton
        Me.BtnToolbarDelete = New System.Windows.Forms.ToolStripButton
        Me.BtnToolbarCancel = New System.Windows.Forms.ToolStripButton
        Me.DgvStockBodySource = New System.Windows.Forms.DataGridView
        Me.DgcStockBodySourceDocCode = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DgcStockBodySourceDocLineCode = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DgcStockBodySourceQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrpStockBody = New System.Windows.Forms.GroupBox
        Me.LblStockBodyPrice = New System.Windows.Forms.Label
        Me.PicStockBodyPrice = New System.Windows.Forms.PictureBox
        Me.TxtStockBodyPriceTotal = New System.Windows.Forms.TextBox
        Me.TxtStockBodyPriceUnit = New System.Windows.Forms.TextBox
        Me.LblStockBodyComments = New System.Windows.Forms.Label
        Me.TxtStockBodyComments = New System.Windows.Forms.TextBox
        Me.TxtStockBodyProductCode = New System.Windows.Forms.TextBox
        Me.LblStockBodyStockDescription = New System.Windows.Forms.Label
        Me.LblStockBodyProductMeasureUnit = New System.Windows.Forms.Label
        Me.TxtStockBodyQuantity = New System.Windows.Forms.TextBox
        Me.CmbStockBodyStock = New System.Windows.Forms.ComboBox
        Me.LblStockBodyQuantity = New System.Windows.Forms.Label
        Me.TxtStockBodyProductDescription = New System.Windows.Forms.TextBox
        Me.LblStockBodyProductCode = New System.Windows.Forms.Label
        Me.LblStockBodyDocLineCode = New System.Windows.Forms.Label
        Me.TxtStockBodyDocLineCode = New System.Windows.Forms.ComboBox
        Me.LblStockBodyDocCode = New System.Windows.Forms.Label
        Me.TxtStockBodyDocCode = New System.Windows.Forms.TextBox
        Me.TxtStockBodyLineCode = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BtnStockBodyCreate = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.DgvStockBodyRows = New System.Windows.Forms.DataGridView
        Me.DgCStockBodyRowsLineID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsLineCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsDocCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsDocLineCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsProductDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsProductUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsPriceUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsPriceTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgCStockBodyRowsStockID = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.BtnStockBodyImport = New System.Windows.Forms.ToolStripButton
        Me.GrpStockHeader.SuspendLayout()
        CType(Me.PicStockHeaderMapPoint9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStockHeaderMapPoint0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TstDownPayments.SuspendLayout()
        CType(Me.DgvStockBodySource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStockBody.SuspendLayout()
        CType(Me.PicStockBodyPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DgvStockBodyRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpStockHeader
        '
        Me.GrpStockHeader.Controls.Add(Me.BtnStockHeaderEntityCode9)
        Me.GrpStockHeader.Controls.Add(Me.TxtStockHeaderEntityCode9)
        Me.GrpStockHeader.Controls.Add(Me.BtnStockHeaderEntityCode0)
        Me.GrpStockHeader.Controls.Add(Me.LblStockHeaderEntity9)
        Me.GrpStockHeader.Controls.Add(Me.LblStockHeaderEntity0)
        Me.GrpStockHeader.Controls.Add(Me.LblStockHeaderIsActive)
        Me.GrpStockHeader.Controls.Add(Me.TxtStockHeaderEntityName)
        Me.GrpStockHeader.Controls.Add(Me.TxtStockHeaderEntityCode0)
        Me.GrpStockHeader.Controls.Add(Me.LblStockHeaderArrow)
        Me.GrpStockHeader.Controls.Add(Me.PicStockHeaderMapPoint9)
        Me.GrpStockHeader.Controls.Add(Me.PicStockHeaderMapPoint0)
        Me.GrpStockHeader.Controls.Add(Me.LblStockHeaderDocDate)
        Me.GrpStockHeader.Controls.Add(Me.LblStockHeaderDocTypeDescription)
        Me.GrpStockHeader.Controls.Add(Me.TxtStockHeaderCode)
        Me.GrpStockHeader.Location = New System.Drawing.Point(40, 12)
        Me.GrpStockHeader.Name = "GrpStockHeader"
        Me.GrpStockHeader.Size = New System.Drawing.Size(956, 112)
        Me.GrpStockHeader.TabIndex = 0
        Me.GrpStockHeader.TabStop = False
        '
        'BtnStockHeaderEntityCode9
        '
        Me.BtnStockHeaderEntityCode9.Location = New System.Drawing.Point(924, 75)
        Me.BtnStockHeaderEntityCode9.Name = "BtnStockHeaderEntityCode9"
        Me.BtnStockHeaderEntityCode9.Size = New System.Drawing.Size(26, 21)
        Me.BtnStockHeaderEntityCode9.TabIndex = 22
        Me.BtnStockHeaderEntityCode9.Text = "..."
        Me.BtnStockHeaderEntityCode9.UseVisualStyleBackColor = True
        '
        'TxtStockHeaderEntityCode9
        '
        Me.TxtStockHeaderEntityCode9.Location = New System.Drawing.Point(806, 76)
        Me.TxtStockHeaderEntityCode9.Name = "TxtStockHeaderEntityCode9"
        Me.TxtStockHeaderEntityCode9.ReadOnly = True
        Me.TxtStockHeaderEntityCode9.Size = New System.Drawing.Size(118, 20)
        Me.TxtStockHeaderEntityCode9.TabIndex = 21
        '
        'BtnStockHeaderEntityCode0
        '
        Me.BtnStockHeaderEntityCode0.Location = New System.Drawing.Point(6, 75)
        Me.BtnStockHeaderEntityCode0.Name = "BtnStockHeaderEntityCode0"
        Me.BtnStockHeaderEntityCode0.Size = New System.Drawing.Size(26, 21)
        Me.BtnStockHeaderEntityCode0.TabIndex = 19
        Me.BtnStockHeaderEntityCode0.Text = "..."
        Me.BtnStockHeaderEntityCode0.UseVisualStyleBackColor = True
        '
        'LblStockHeaderEntity9
        '
        Me.LblStockHeaderEntity9.AutoSize = True
        Me.LblStockHeaderEntity9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockHeaderEntity9.Location = New System.Drawing.Point(880, 59)
        Me.LblStockHeaderEntity9.Name = "LblStockHeaderEntity9"
        Me.LblStockHeaderEntity9.Size = New System.Drawing.Size(40, 13)
        Me.LblStockHeaderEntity9.TabIndex = 18
        Me.LblStockHeaderEntity9.Text = "Stock"
        '
        'LblStockHeaderEntity0
        '
        Me.LblStockHeaderEntity0.AutoSize = True
        Me.LblStockHeaderEntity0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockHeaderEntity0.Location = New System.Drawing.Point(34, 59)
        Me.LblStockHeaderEntity0.Name = "LblStockHeaderEntity0"
        Me.LblStockHeaderEntity0.Size = New System.Drawing.Size(57, 13)
        Me.LblStockHeaderEntity0.TabIndex = 17
        Me.LblStockHeaderEntity0.Text = "Entidade"
        '
        'LblStockHeaderIsActive
        '
        Me.LblStockHeaderIsActive.BackColor = System.Drawing.Color.Red
        Me.LblStockHeaderIsActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStockHeaderIsActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockHeaderIsActive.ForeColor = System.Drawing.Color.White
        Me.LblStockHeaderIsActive.Location = New System.Drawing.Point(218, 13)
        Me.LblStockHeaderIsActive.Name = "LblStockHeaderIsActive"
        Me.LblStockHeaderIsActive.Size = New System.Drawing.Size(526, 20)
        Me.LblStockHeaderIsActive.TabIndex = 16
        Me.LblStockHeaderIsActive.Text = "ANULADO"
        Me.LblStockHeaderIsActive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtStockHeaderEntityName
        '
        Me.TxtStockHeaderEntityName.Location = New System.Drawing.Point(218, 75)
        Me.TxtStockHeaderEntityName.Name = "TxtStockHeaderEntityName"
        Me.TxtStockHeaderEntityName.ReadOnly = True
        Me.TxtStockHeaderEntityName.Size = New System.Drawing.Size(526, 20)
        Me.TxtStockHeaderEntityName.TabIndex = 15
        Me.TxtStockHeaderEntityName.TabStop = False
        '
        'TxtStockHeaderEntityCode0
        '
        Me.TxtStockHeaderEntityCode0.Location = New System.Drawing.Point(32, 75)
        Me.TxtStockHeaderEntityCode0.Name = "TxtStockHeaderEntityCode0"
        Me.TxtStockHeaderEntityCode0.ReadOnly = True
        Me.TxtStockHeaderEntityCode0.Size = New System.Drawing.Size(136, 20)
        Me.TxtStockHeaderEntityCode0.TabIndex = 14
        Me.TxtStockHeaderEntityCode0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblStockHeaderArrow
        '
        Me.LblStockHeaderArrow.BackColor = System.Drawing.SystemColors.Control
        Me.LblStockHeaderArrow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockHeaderArrow.Location = New System.Drawing.Point(160, 55)
        Me.LblStockHeaderArrow.Name = "LblStockHeaderArrow"
        Me.LblStockHeaderArrow.Size = New System.Drawing.Size(697, 20)
        Me.LblStockHeaderArrow.TabIndex = 13
        Me.LblStockHeaderArrow.Text = "--------------------------------------------------------------------------------------------------------------------------------------------------------------------->"
        Me.LblStockHeaderArrow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicStockHeaderMapPoint9
        '
        Me.PicStockHeaderMapPoint9.Image = My.Resources.Resources.MapPoint5
        Me.PicStockHeaderMapPoint9.InitialImage = Nothing
        Me.PicStockHeaderMapPoint9.Location = New System.Drawing.Point(926, 39)
        Me.PicStockHeaderMapPoint9.Name = "PicStockHeaderMapPoint9"
        Me.PicStockHeaderMapPoint9.Size = New System.Drawing.Size(24, 36)
        Me.PicStockHeaderMapPoint9.TabIndex = 10
        Me.PicStockHeaderMapPoint9.TabStop = False
        '
        'PicStockHeaderMapPoint0
        '
        Me.PicStockHeaderMapPoint0.Image = My.Resources.Resources.MapPoint5
        Me.PicStockHeaderMapPoint0.InitialImage = Nothing
        Me.PicStockHeaderMapPoint0.Location = New System.Drawing.Point(6, 39)
        Me.PicStockHeaderMapPoint0.Name = "PicStockHeaderMapPoint0"
        Me.PicStockHeaderMapPoint0.Size = New System.Drawing.Size(24, 36)
        Me.PicStockHeaderMapPoint0.TabIndex = 9
        Me.PicStockHeaderMapPoint0.TabStop = False
        '
        'LblStockHeaderDocDate
        '
        Me.LblStockHeaderDocDate.AutoSize = True
        Me.LblStockHeaderDocDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockHeaderDocDate.Location = New System.Drawing.Point(92, 36)
        Me.LblStockHeaderDocDate.Name = "LblStockHeaderDocDate"
        Me.LblStockHeaderDocDate.Size = New System.Drawing.Size(76, 12)
        Me.LblStockHeaderDocDate.TabIndex = 8
        Me.LblStockHeaderDocDate.Text = "0000-00-00 00:00"
        '
        'LblStockHeaderDocTypeDescription
        '
        Me.LblStockHeaderDocTypeDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblStockHeaderDocTypeDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStockHeaderDocTypeDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockHeaderDocTypeDescription.Location = New System.Drawing.Point(750, 12)
        Me.LblStockHeaderDocTypeDescription.Name = "LblStockHeaderDocTypeDescription"
        Me.LblStockHeaderDocTypeDescription.Size = New System.Drawing.Size(200, 20)
        Me.LblStockHeaderDocTypeDescription.TabIndex = 3
        Me.LblStockHeaderDocTypeDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtStockHeaderCode
        '
        Me.TxtStockHeaderCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStockHeaderCode.Location = New System.Drawing.Point(6, 13)
        Me.TxtStockHeaderCode.Name = "TxtStockHeaderCode"
        Me.TxtStockHeaderCode.ReadOnly = True
        Me.TxtStockHeaderCode.Size = New System.Drawing.Size(162, 20)
        Me.TxtStockHeaderCode.TabIndex = 1
        Me.TxtStockHeaderCode.TabStop = False
        Me.TxtStockHeaderCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TstDownPayments
        '
        Me.TstDownPayments.AllowMerge = False
        Me.TstDownPayments.BackColor = System.Drawing.Color.Transparent
        Me.TstDownPayments.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TstDownPayments.Dock = System.Windows.Forms.DockStyle.Left
        Me.TstDownPayments.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TstDownPayments.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TstDownPayments.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TstDownPayments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnToolbarSave, Me.BtnToolbarDelete, Me.BtnToolbarCancel})
        Me.TstDownPayments.Location = New System.Drawing.Point(0, 0)
        Me.TstDownPayments.Name = "TstDownPayments"
        Me.TstDownPayments.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TstDownPayments.Size = New System.Drawing.Size(37, 729)
        Me.TstDownPayments.TabIndex = 15
        Me.TstDownPayments.Text = "ToolStrip1"
        '
        'BtnToolbarSave
        '
        Me.BtnToolbarSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarSave.Image = My.Resources.Resources.save
        Me.BtnToolbarSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarSave.Name = "BtnToolbarSave"
        Me.BtnToolbarSave.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarSave.Text = "Novo Processo"
        '
        'BtnToolbarDelete
        '
        Me.BtnToolbarDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarDelete.Image = My.Resources.Resources.delete
        Me.BtnToolbarDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarDelete.Name = "BtnToolbarDelete"
        Me.BtnToolbarDelete.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarDelete.Text = "Atualizar"
        '
        'BtnToolbarCancel
        '
        Me.BtnToolbarCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarCancel.Image = My.Resources.Resources.cancel
        Me.BtnToolbarCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarCancel.Name = "BtnToolbarCancel"
        Me.BtnToolbarCancel.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarCancel.Text = "Cancelar"
        '
        'DgvStockBodySource
        '
        Me.DgvStockBodySource.AllowUserToAddRows = False
        Me.DgvStockBodySource.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvStockBodySource.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcStockBodySourceDocCode, Me.DgcStockBodySourceDocLineCode, Me.DgcStockBodySourceQuantity})
        Me.DgvStockBodySource.Location = New System.Drawing.Point(715, 44)
        Me.DgvStockBodySource.Name = "DgvStockBodySource"
        Me.DgvStockBodySource.RowHeadersVisible = False
        Me.DgvStockBodySource.Size = New System.Drawing.Size(235, 92)
        Me.DgvStockBodySource.TabIndex = 16
        '
        'DgcStockBodySourceDocCode
        '
        Me.DgcStockBodySourceDocCode.HeaderText = "Documento"
        Me.DgcStockBodySourceDocCode.Name = "DgcStockBodySourceDocCode"
        '
        'DgcStockBodySourceDocLineCode
        '
        Me.DgcStockBodySourceDocLineCode.HeaderText = "Linha"
        Me.DgcStockBodySourceDocLineCode.Name = "DgcStockBodySourceDocLineCode"
        Me.DgcStockBodySourceDocLineCode.Width = 50
        '
        'DgcStockBodySourceQuantity
        '
        Me.DgcStockBodySourceQuantity.HeaderText = "Quant"
        Me.DgcStockBodySourceQuantity.Name = "DgcStockBodySourceQuantity"
        Me.DgcStockBodySourceQuantity.Width = 60
        '
        'GrpStockBody
        '
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyPrice)
        Me.GrpStockBody.Controls.Add(Me.PicStockBodyPrice)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyPriceTotal)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyPriceUnit)
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyComments)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyComments)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyProductCode)
        Me.GrpStockBody.Controls.Add(Me.DgvStockBodySource)
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyStockDescription)
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyProductMeasureUnit)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyQuantity)
        Me.GrpStockBody.Controls.Add(Me.CmbStockBodyStock)
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyQuantity)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyProductDescription)
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyProductCode)
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyDocLineCode)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyDocLineCode)
        Me.GrpStockBody.Controls.Add(Me.LblStockBodyDocCode)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyDocCode)
        Me.GrpStockBody.Controls.Add(Me.TxtStockBodyLineCode)
        Me.GrpStockBody.Controls.Add(Me.ToolStrip1)
        Me.GrpStockBody.Location = New System.Drawing.Point(40, 130)
        Me.GrpStockBody.Name = "GrpStockBody"
        Me.GrpStockBody.Size = New System.Drawing.Size(956, 143)
        Me.GrpStockBody.TabIndex = 20
        Me.GrpStockBody.TabStop = False
        '
        'LblStockBodyPrice
        '
        Me.LblStockBodyPrice.AutoSize = True
        Me.LblStockBodyPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyPrice.Location = New System.Drawing.Point(486, 94)
        Me.LblStockBodyPrice.Name = "LblStockBodyPrice"
        Me.LblStockBodyPrice.Size = New System.Drawing.Size(89, 12)
        Me.LblStockBodyPrice.TabIndex = 38
        Me.LblStockBodyPrice.Text = "-----|-------------------- >"
        '
        'PicStockBodyPrice
        '
        Me.PicStockBodyPrice.Image = My.Resources.Resources.dollar_16px
        Me.PicStockBodyPrice.InitialImage = Nothing
        Me.PicStockBodyPrice.Location = New System.Drawing.Point(368, 90)
        Me.PicStockBodyPrice.Name = "PicStockBodyPrice"
        Me.PicStockBodyPrice.Size = New System.Drawing.Size(14, 20)
        Me.PicStockBodyPrice.TabIndex = 22
        Me.PicStockBodyPrice.TabStop = False
        '
        'TxtStockBodyPriceTotal
        '
        Me.TxtStockBodyPriceTotal.Location = New System.Drawing.Point(578, 90)
        Me.TxtStockBodyPriceTotal.Name = "TxtStockBodyPriceTotal"
        Me.TxtStockBodyPriceTotal.ReadOnly = True
        Me.TxtStockBodyPriceTotal.Size = New System.Drawing.Size(131, 20)
        Me.TxtStockBodyPriceTotal.TabIndex = 37
        Me.TxtStockBodyPriceTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtStockBodyPriceUnit
        '
        Me.TxtStockBodyPriceUnit.Location = New System.Drawing.Point(388, 90)
        Me.TxtStockBodyPriceUnit.Name = "TxtStockBodyPriceUnit"
        Me.TxtStockBodyPriceUnit.Size = New System.Drawing.Size(92, 20)
        Me.TxtStockBodyPriceUnit.TabIndex = 36
        Me.TxtStockBodyPriceUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblStockBodyComments
        '
        Me.LblStockBodyComments.AutoSize = True
        Me.LblStockBodyComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyComments.Location = New System.Drawing.Point(41, 101)
        Me.LblStockBodyComments.Name = "LblStockBodyComments"
        Me.LblStockBodyComments.Size = New System.Drawing.Size(30, 12)
        Me.LblStockBodyComments.TabIndex = 35
        Me.LblStockBodyComments.Text = "Notas"
        '
        'TxtStockBodyComments
        '
        Me.TxtStockBodyComments.Location = New System.Drawing.Point(43, 116)
        Me.TxtStockBodyComments.Name = "TxtStockBodyComments"
        Me.TxtStockBodyComments.Size = New System.Drawing.Size(666, 20)
        Me.TxtStockBodyComments.TabIndex = 34
        '
        'TxtStockBodyProductCode
        '
        Me.TxtStockBodyProductCode.Location = New System.Drawing.Point(180, 44)
        Me.TxtStockBodyProductCode.Name = "TxtStockBodyProductCode"
        Me.TxtStockBodyProductCode.Size = New System.Drawing.Size(131, 20)
        Me.TxtStockBodyProductCode.TabIndex = 33
        Me.TxtStockBodyProductCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblStockBodyStockDescription
        '
        Me.LblStockBodyStockDescription.AutoSize = True
        Me.LblStockBodyStockDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyStockDescription.Location = New System.Drawing.Point(680, 67)
        Me.LblStockBodyStockDescription.Name = "LblStockBodyStockDescription"
        Me.LblStockBodyStockDescription.Size = New System.Drawing.Size(29, 12)
        Me.LblStockBodyStockDescription.TabIndex = 28
        Me.LblStockBodyStockDescription.Text = "Stock"
        '
        'LblStockBodyProductMeasureUnit
        '
        Me.LblStockBodyProductMeasureUnit.AutoSize = True
        Me.LblStockBodyProductMeasureUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyProductMeasureUnit.Location = New System.Drawing.Point(374, 67)
        Me.LblStockBodyProductMeasureUnit.Name = "LblStockBodyProductMeasureUnit"
        Me.LblStockBodyProductMeasureUnit.Size = New System.Drawing.Size(39, 12)
        Me.LblStockBodyProductMeasureUnit.TabIndex = 27
        Me.LblStockBodyProductMeasureUnit.Text = "Unidade"
        '
        'TxtStockBodyQuantity
        '
        Me.TxtStockBodyQuantity.Location = New System.Drawing.Point(486, 44)
        Me.TxtStockBodyQuantity.Name = "TxtStockBodyQuantity"
        Me.TxtStockBodyQuantity.Size = New System.Drawing.Size(60, 20)
        Me.TxtStockBodyQuantity.TabIndex = 25
        Me.TxtStockBodyQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbStockBodyStock
        '
        Me.CmbStockBodyStock.FormattingEnabled = True
        Me.CmbStockBodyStock.Location = New System.Drawing.Point(578, 44)
        Me.CmbStockBodyStock.Name = "CmbStockBodyStock"
        Me.CmbStockBodyStock.Size = New System.Drawing.Size(131, 21)
        Me.CmbStockBodyStock.TabIndex = 24
        '
        'LblStockBodyQuantity
        '
        Me.LblStockBodyQuantity.AutoSize = True
        Me.LblStockBodyQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyQuantity.Location = New System.Drawing.Point(494, 67)
        Me.LblStockBodyQuantity.Name = "LblStockBodyQuantity"
        Me.LblStockBodyQuantity.Size = New System.Drawing.Size(52, 12)
        Me.LblStockBodyQuantity.TabIndex = 23
        Me.LblStockBodyQuantity.Text = "Quantidade"
        '
        'TxtStockBodyProductDescription
        '
        Me.TxtStockBodyProductDescription.Location = New System.Drawing.Point(317, 44)
        Me.TxtStockBodyProductDescription.Name = "TxtStockBodyProductDescription"
        Me.TxtStockBodyProductDescription.ReadOnly = True
        Me.TxtStockBodyProductDescription.Size = New System.Drawing.Size(163, 20)
        Me.TxtStockBodyProductDescription.TabIndex = 21
        '
        'LblStockBodyProductCode
        '
        Me.LblStockBodyProductCode.AutoSize = True
        Me.LblStockBodyProductCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyProductCode.Location = New System.Drawing.Point(274, 67)
        Me.LblStockBodyProductCode.Name = "LblStockBodyProductCode"
        Me.LblStockBodyProductCode.Size = New System.Drawing.Size(37, 12)
        Me.LblStockBodyProductCode.TabIndex = 20
        Me.LblStockBodyProductCode.Text = "Produto"
        '
        'LblStockBodyDocLineCode
        '
        Me.LblStockBodyDocLineCode.AutoSize = True
        Me.LblStockBodyDocLineCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyDocLineCode.Location = New System.Drawing.Point(147, 67)
        Me.LblStockBodyDocLineCode.Name = "LblStockBodyDocLineCode"
        Me.LblStockBodyDocLineCode.Size = New System.Drawing.Size(27, 12)
        Me.LblStockBodyDocLineCode.TabIndex = 18
        Me.LblStockBodyDocLineCode.Text = "Linha"
        '
        'TxtStockBodyDocLineCode
        '
        Me.TxtStockBodyDocLineCode.FormattingEnabled = True
        Me.TxtStockBodyDocLineCode.Location = New System.Drawing.Point(133, 44)
        Me.TxtStockBodyDocLineCode.Name = "TxtStockBodyDocLineCode"
        Me.TxtStockBodyDocLineCode.Size = New System.Drawing.Size(41, 21)
        Me.TxtStockBodyDocLineCode.TabIndex = 17
        '
        'LblStockBodyDocCode
        '
        Me.LblStockBodyDocCode.AutoSize = True
        Me.LblStockBodyDocCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockBodyDocCode.Location = New System.Drawing.Point(74, 67)
        Me.LblStockBodyDocCode.Name = "LblStockBodyDocCode"
        Me.LblStockBodyDocCode.Size = New System.Drawing.Size(53, 12)
        Me.LblStockBodyDocCode.TabIndex = 16
        Me.LblStockBodyDocCode.Text = "Documento"
        '
        'TxtStockBodyDocCode
        '
        Me.TxtStockBodyDocCode.Location = New System.Drawing.Point(43, 44)
        Me.TxtStockBodyDocCode.Name = "TxtStockBodyDocCode"
        Me.TxtStockBodyDocCode.Size = New System.Drawing.Size(84, 20)
        Me.TxtStockBodyDocCode.TabIndex = 15
        Me.TxtStockBodyDocCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtStockBodyLineCode
        '
        Me.TxtStockBodyLineCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStockBodyLineCode.Location = New System.Drawing.Point(6, 44)
        Me.TxtStockBodyLineCode.Name = "TxtStockBodyLineCode"
        Me.TxtStockBodyLineCode.ReadOnly = True
        Me.TxtStockBodyLineCode.Size = New System.Drawing.Size(31, 20)
        Me.TxtStockBodyLineCode.TabIndex = 7
        Me.TxtStockBodyLineCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.LightBlue
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnStockBodyImport, Me.BtnStockBodyCreate, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(950, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip3"
        '
        'BtnStockBodyCreate
        '
        Me.BtnStockBodyCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnStockBodyCreate.Image = My.Resources.Resources.add_16
        Me.BtnStockBodyCreate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnStockBodyCreate.Name = "BtnStockBodyCreate"
        Me.BtnStockBodyCreate.Size = New System.Drawing.Size(23, 22)
        Me.BtnStockBodyCreate.Text = "Nova Linha"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.delete_16
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Remover Trabalho Simples"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.save_16
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Remover Trabalho Simples"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.cancel_16
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Remover Trabalho Simples"
        '
        'DgvStockBodyRows
        '
        Me.DgvStockBodyRows.AllowUserToAddRows = False
        Me.DgvStockBodyRows.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvStockBodyRows.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgCStockBodyRowsLineID, Me.DgCStockBodyRowsLineCode, Me.DgCStockBodyRowsDocCode, Me.DgCStockBodyRowsDocLineCode, Me.DgCStockBodyRowsProductCode, Me.DgCStockBodyRowsProductDescription, Me.DgCStockBodyRowsProductUnit, Me.DgCStockBodyRowsQuantity, Me.DgCStockBodyRowsPriceUnit, Me.DgCStockBodyRowsPriceTotal, Me.DgCStockBodyRowsStockID})
        Me.DgvStockBodyRows.Location = New System.Drawing.Point(40, 279)
        Me.DgvStockBodyRows.Name = "DgvStockBodyRows"
        Me.DgvStockBodyRows.RowHeadersVisible = False
        Me.DgvStockBodyRows.Size = New System.Drawing.Size(956, 438)
        Me.DgvStockBodyRows.TabIndex = 21
        '
        'DgCStockBodyRowsLineID
        '
        Me.DgCStockBodyRowsLineID.HeaderText = "ID"
        Me.DgCStockBodyRowsLineID.Name = "DgCStockBodyRowsLineID"
        Me.DgCStockBodyRowsLineID.Visible = False
        '
        'DgCStockBodyRowsLineCode
        '
        Me.DgCStockBodyRowsLineCode.HeaderText = "#"
        Me.DgCStockBodyRowsLineCode.Name = "DgCStockBodyRowsLineCode"
        Me.DgCStockBodyRowsLineCode.Width = 30
        '
        'DgCStockBodyRowsDocCode
        '
        Me.DgCStockBodyRowsDocCode.HeaderText = "Documento"
        Me.DgCStockBodyRowsDocCode.Name = "DgCStockBodyRowsDocCode"
        '
        'DgCStockBodyRowsDocLineCode
        '
        Me.DgCStockBodyRowsDocLineCode.HeaderText = "Linha"
        Me.DgCStockBodyRowsDocLineCode.Name = "DgCStockBodyRowsDocLineCode"
        Me.DgCStockBodyRowsDocLineCode.Width = 50
        '
        'DgCStockBodyRowsProductCode
        '
        Me.DgCStockBodyRowsProductCode.HeaderText = "Produto"
        Me.DgCStockBodyRowsProductCode.Name = "DgCStockBodyRowsProductCode"
        '
        'DgCStockBodyRowsProductDescription
        '
        Me.DgCStockBodyRowsProductDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgCStockBodyRowsProductDescription.HeaderText = ""
        Me.DgCStockBodyRowsProductDescription.Name = "DgCStockBodyRowsProductDescription"
        '
        'DgCStockBodyRowsProductUnit
        '
        Me.DgCStockBodyRowsProductUnit.HeaderText = "Un"
        Me.DgCStockBodyRowsProductUnit.Name = "DgCStockBodyRowsProductUnit"
        Me.DgCStockBodyRowsProductUnit.Width = 50
        '
        'DgCStockBodyRowsQuantity
        '
        Me.DgCStockBodyRowsQuantity.HeaderText = "Quant"
        Me.DgCStockBodyRowsQuantity.Name = "DgCStockBodyRowsQuantity"
        Me.DgCStockBodyRowsQuantity.Width = 60
        '
        'DgCStockBodyRowsPriceUnit
        '
        Me.DgCStockBodyRowsPriceUnit.HeaderText = "Preço"
        Me.DgCStockBodyRowsPriceUnit.Name = "DgCStockBodyRowsPriceUnit"
        Me.DgCStockBodyRowsPriceUnit.Width = 80
        '
        'DgCStockBodyRowsPriceTotal
        '
        Me.DgCStockBodyRowsPriceTotal.HeaderText = "Total"
        Me.DgCStockBodyRowsPriceTotal.Name = "DgCStockBodyRowsPriceTotal"
        Me.DgCStockBodyRowsPriceTotal.Width = 80
        '
        'DgCStockBodyRowsStockID
        '
        Me.DgCStockBodyRowsStockID.HeaderText = "Stock"
        Me.DgCStockBodyRowsStockID.Name = "DgCStockBodyRowsStockID"
        Me.DgCStockBodyRowsStockID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgCStockBodyRowsStockID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgCStockBodyRowsStockID.Width = 150
        '
        'BtnStockBodyImport
        '
        Me.BtnStockBodyImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnStockBodyImport.Image = My.Resources.Resources.db_add
        Me.BtnStockBodyImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnStockBodyImport.Name = "BtnStockBodyImport"
        Me.BtnStockBodyImport.Size = New System.Drawing.Size(23, 22)
        Me.BtnStockBodyImport.Text = "Importar Linhas"
        '
        'FrmStockDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.DgvStockBodyRows)
        Me.Controls.Add(Me.GrpStockBody)
        Me.Controls.Add(Me.TstDownPayments)
        Me.Controls.Add(Me.GrpStockHeader)
        Me.Name = "FrmStockDetail"
        Me.Text = "Stock - Detalhe"
        Me.GrpStockHeader.ResumeLayout(False)
        Me.GrpStockHeader.PerformLayout()
        CType(Me.PicStockHeaderMapPoint9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStockHeaderMapPoint0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TstDownPayments.ResumeLayout(False)
        Me.TstDownPayments.PerformLayout()
        CType(Me.DgvStockBodySource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStockBody.ResumeLayout(False)
        Me.GrpStockBody.PerformLayout()
        CType(Me.PicStockBodyPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DgvStockBodyRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpStockHeader As System.Windows.Forms.GroupBox
    Friend WithEvents TxtStockHeaderCode As System.Windows.Forms.TextBox
    Friend WithEvents LblStockHeaderDocTypeDescription As System.Windows.Forms.Label
    Friend WithEvents LblStockHeaderDocDate As System.Windows.Forms.Label
    Friend WithEvents LblStockHeaderIsActive As System.Windows.Forms.Label
    Friend WithEvents TxtStockHeaderEntityName As System.Windows.Forms.TextBox
    Friend WithEvents TxtStockHeaderEntityCode0 As System.Windows.Forms.TextBox
    Friend WithEvents LblStockHeaderArrow As System.Windows.Forms.Label
    Friend WithEvents PicStockHeaderMapPoint9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicStockHeaderMapPoint0 As System.Windows.Forms.PictureBox
    Friend WithEvents TstDownPayments As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnToolbarSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnToolbarCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents DgvStockBodySource As System.Windows.Forms.DataGridView
    Friend WithEvents BtnStockHeaderEntityCode0 As System.Windows.Forms.Button
    Friend WithEvents LblStockHeaderEntity9 As System.Windows.Forms.Label
    Friend WithEvents LblStockHeaderEntity0 As System.Windows.Forms.Label
    Friend WithEvents GrpStockBody As System.Windows.Forms.GroupBox
    Friend WithEvents LblStockBodyStockDescription As System.Windows.Forms.Label
    Friend WithEvents LblStockBodyProductMeasureUnit As System.Windows.Forms.Label
    Friend WithEvents TxtStockBodyQuantity As System.Windows.Forms.TextBox
    Friend WithEvents CmbStockBodyStock As System.Windows.Forms.ComboBox
    Friend WithEvents LblStockBodyQuantity As System.Windows.Forms.Label
    Friend WithEvents TxtStockBodyProductDescription As System.Windows.Forms.TextBox
    Friend WithEvents LblStockBodyProductCode As System.Windows.Forms.Label
    Friend WithEvents LblStockBodyDocLineCode As System.Windows.Forms.Label
    Friend WithEvents TxtStockBodyDocLineCode As System.Windows.Forms.ComboBox
    Friend WithEvents LblStockBodyDocCode As System.Windows.Forms.Label
    Friend WithEvents TxtStockBodyDocCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtStockBodyLineCode As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnStockBodyCreate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblStockBodyComments As System.Windows.Forms.Label
    Friend WithEvents TxtStockBodyComments As System.Windows.Forms.TextBox
    Friend WithEvents TxtStockBodyProductCode As System.Windows.Forms.TextBox
    Friend WithEvents BtnStockHeaderEntityCode9 As System.Windows.Forms.Button
    Friend WithEvents TxtStockHeaderEntityCode9 As System.Windows.Forms.TextBox
    Friend WithEvents DgcStockBodySourceDocCode As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgcStockBodySourceDocLineCode As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgcStockBodySourceQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PicStockBodyPrice As System.Windows.Forms.PictureBox
    Friend WithEvents TxtStockBodyPriceTotal As System.Windows.Forms.TextBox
    Friend WithEvents TxtStockBodyPriceUnit As System.Windows.Forms.TextBox
    Friend WithEvents LblStockBodyPrice As System.Windows.Forms.Label
    Friend WithEvents DgvStockBodyRows As System.Windows.Forms.DataGridView
    Friend WithEvents BtnToolbarDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DgCStockBodyRowsLineID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsLineCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsDocCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsDocLineCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsProductDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsProductUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsPriceUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsPriceTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsStockID As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents BtnStockBodyImport As System.Windows.Forms.ToolStripButton
End Class
