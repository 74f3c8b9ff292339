<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompositeWork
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
        Dim ColHeaderCode_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColHeaderID_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColHeaderDescription_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColBodyWorkDescription_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColBodyQuantity_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColBodyWorkCode_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColBodyID_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColBodyWorkID_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColBodyHeaderID_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TlpCompositeWork = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpCompositeWorkHeaderList = New System.Windows.Forms.GroupBox()
        Me.DgvCompositeWorkHeaderList = New System.Windows.Forms.DataGridView()
        Me.ColHeaderID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColHeaderCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColHeaderDescription = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.TlbCompositeWorkHeaderList = New System.Windows.Forms.ToolStrip()
        Me.BtnCompositeWorkHeaderListCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnCompositeWorkHeaderListRemove = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TxtCompositeWorkHeaderListFind = New System.Windows.Forms.ToolStripTextBox()
        Me.GrpCompositeWorkBodyList = New System.Windows.Forms.GroupBox()
        Me.DgvCompositeWorkBodyList = New System.Windows.Forms.DataGridView()
        Me.ColBodyID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyHeaderID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyWorkID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyWorkCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyWorkDescription = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyQuantity = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.TlbCompositeWorkBodyList = New System.Windows.Forms.ToolStrip()
        Me.BtnCompositeWorkBodyListCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnCompositeWorkBodyListRemove = New System.Windows.Forms.ToolStripButton()
        Me.GrpCompositeWorkHeaderDetail = New System.Windows.Forms.GroupBox()
        Me.LblCompositeWorkHeaderDetailDescription = New System.Windows.Forms.Label()
        Me.LblCompositeWorkHeaderDetailCode = New System.Windows.Forms.Label()
        Me.TxtCompositeWorkHeaderDetailDescription = New System.Windows.Forms.TextBox()
        Me.TxtCompositeWorkHeaderDetailCode = New System.Windows.Forms.TextBox()
        Me.TlbCompositeWorkHeaderDetail = New System.Windows.Forms.ToolStrip()
        Me.BtnCompositeWorkHeaderDetailSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnCompositeWorkHeaderDetailCancel = New System.Windows.Forms.ToolStripButton()
        Me.GrpCompositeWorkBodyDetail = New System.Windows.Forms.GroupBox()
        Me.LblCompositeWorkBodyDetailWorkDescription = New System.Windows.Forms.Label()
        Me.TxtCompositeWorkBodyDetailWorkDescription = New System.Windows.Forms.TextBox()
        Me.NudCompositeWorkBodyDetailQuantity = New System.Windows.Forms.NumericUpDown()
        Me.LblCompositeWorkBodyDetailQuantity = New System.Windows.Forms.Label()
        Me.CmbCompositeWorkBodyDetailWorkID = New System.Windows.Forms.ComboBox()
        Me.LblCompositeWorkBodyDetailWorkID = New System.Windows.Forms.Label()
        Me.TlbCompositeWorkBodyDetail = New System.Windows.Forms.ToolStrip()
        Me.BtnCompositeWorkBodyDetailSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnCompositeWorkBodyDetailCancel = New System.Windows.Forms.ToolStripButton()
        Me.BtnCompositeWorkHeaderListPrint = New System.Windows.Forms.ToolStripButton()
        Me.TlpCompositeWork.SuspendLayout()
        Me.GrpCompositeWorkHeaderList.SuspendLayout()
        CType(Me.DgvCompositeWorkHeaderList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbCompositeWorkHeaderList.SuspendLayout()
        Me.GrpCompositeWorkBodyList.SuspendLayout()
        CType(Me.DgvCompositeWorkBodyList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbCompositeWorkBodyList.SuspendLayout()
        Me.GrpCompositeWorkHeaderDetail.SuspendLayout()
        Me.TlbCompositeWorkHeaderDetail.SuspendLayout()
        Me.GrpCompositeWorkBodyDetail.SuspendLayout()
        CType(Me.NudCompositeWorkBodyDetailQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbCompositeWorkBodyDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpCompositeWork
        '
        Me.TlpCompositeWork.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TlpCompositeWork.ColumnCount = 2
        Me.TlpCompositeWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.69068!))
        Me.TlpCompositeWork.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.30932!))
        Me.TlpCompositeWork.Controls.Add(Me.GrpCompositeWorkHeaderList, 0, 0)
        Me.TlpCompositeWork.Controls.Add(Me.GrpCompositeWorkBodyList, 1, 0)
        Me.TlpCompositeWork.Controls.Add(Me.GrpCompositeWorkHeaderDetail, 0, 1)
        Me.TlpCompositeWork.Controls.Add(Me.GrpCompositeWorkBodyDetail, 1, 1)
        Me.TlpCompositeWork.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpCompositeWork.Location = New System.Drawing.Point(0, 0)
        Me.TlpCompositeWork.Name = "TlpCompositeWork"
        Me.TlpCompositeWork.RowCount = 2
        Me.TlpCompositeWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.52763!))
        Me.TlpCompositeWork.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.47237!))
        Me.TlpCompositeWork.Size = New System.Drawing.Size(944, 561)
        Me.TlpCompositeWork.TabIndex = 0
        '
        'GrpCompositeWorkHeaderList
        '
        Me.GrpCompositeWorkHeaderList.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.GrpCompositeWorkHeaderList.Controls.Add(Me.DgvCompositeWorkHeaderList)
        Me.GrpCompositeWorkHeaderList.Controls.Add(Me.TlbCompositeWorkHeaderList)
        Me.GrpCompositeWorkHeaderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCompositeWorkHeaderList.Location = New System.Drawing.Point(4, 4)
        Me.GrpCompositeWorkHeaderList.Name = "GrpCompositeWorkHeaderList"
        Me.GrpCompositeWorkHeaderList.Size = New System.Drawing.Size(395, 354)
        Me.GrpCompositeWorkHeaderList.TabIndex = 6
        Me.GrpCompositeWorkHeaderList.TabStop = False
        Me.GrpCompositeWorkHeaderList.Text = "Trabalhos Compostos .: Lista"
        '
        'DgvCompositeWorkHeaderList
        '
        Me.DgvCompositeWorkHeaderList.AllowUserToAddRows = False
        Me.DgvCompositeWorkHeaderList.AllowUserToDeleteRows = False
        Me.DgvCompositeWorkHeaderList.AllowUserToResizeColumns = False
        Me.DgvCompositeWorkHeaderList.AllowUserToResizeRows = False
        Me.DgvCompositeWorkHeaderList.BackgroundColor = System.Drawing.Color.Honeydew
        Me.DgvCompositeWorkHeaderList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkSeaGreen
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvCompositeWorkHeaderList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvCompositeWorkHeaderList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompositeWorkHeaderList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColHeaderID, Me.ColHeaderCode, Me.ColHeaderDescription})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.GreenYellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvCompositeWorkHeaderList.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvCompositeWorkHeaderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvCompositeWorkHeaderList.EnableHeadersVisualStyles = False
        Me.DgvCompositeWorkHeaderList.Location = New System.Drawing.Point(3, 41)
        Me.DgvCompositeWorkHeaderList.MultiSelect = False
        Me.DgvCompositeWorkHeaderList.Name = "DgvCompositeWorkHeaderList"
        Me.DgvCompositeWorkHeaderList.ReadOnly = True
        Me.DgvCompositeWorkHeaderList.RowHeadersVisible = False
        Me.DgvCompositeWorkHeaderList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompositeWorkHeaderList.Size = New System.Drawing.Size(389, 310)
        Me.DgvCompositeWorkHeaderList.TabIndex = 1
        '
        'ColHeaderID
        '
        Me.ColHeaderID.DataPropertyName = "ID"
        ColHeaderID_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColHeaderID.DefaultCellStyle = ColHeaderID_DefaultCellStyle
        Me.ColHeaderID.Frozen = True
        Me.ColHeaderID.HeaderText = "ID"
        Me.ColHeaderID.Name = "ColHeaderID"
        Me.ColHeaderID.ReadOnly = True
        Me.ColHeaderID.Visible = False
        '
        'ColHeaderCode
        '
        Me.ColHeaderCode.DataPropertyName = "Code"
        ColHeaderCode_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColHeaderCode.DefaultCellStyle = ColHeaderCode_DefaultCellStyle
        Me.ColHeaderCode.Frozen = True
        Me.ColHeaderCode.HeaderText = "Código"
        Me.ColHeaderCode.Name = "ColHeaderCode"
        Me.ColHeaderCode.ReadOnly = True
        '
        'ColHeaderDescription
        '
        Me.ColHeaderDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColHeaderDescription.DataPropertyName = "Description"
        ColHeaderDescription_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColHeaderDescription.DefaultCellStyle = ColHeaderDescription_DefaultCellStyle
        Me.ColHeaderDescription.HeaderText = "Descrição"
        Me.ColHeaderDescription.Name = "ColHeaderDescription"
        Me.ColHeaderDescription.ReadOnly = True
        '
        'TlbCompositeWorkHeaderList
        '
        Me.TlbCompositeWorkHeaderList.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.TlbCompositeWorkHeaderList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCompositeWorkHeaderListPrint, Me.BtnCompositeWorkHeaderListCreate, Me.BtnCompositeWorkHeaderListRemove, Me.ToolStripSeparator1, Me.TxtCompositeWorkHeaderListFind})
        Me.TlbCompositeWorkHeaderList.Location = New System.Drawing.Point(3, 16)
        Me.TlbCompositeWorkHeaderList.Name = "TlbCompositeWorkHeaderList"
        Me.TlbCompositeWorkHeaderList.Size = New System.Drawing.Size(389, 25)
        Me.TlbCompositeWorkHeaderList.TabIndex = 0
        Me.TlbCompositeWorkHeaderList.Text = "ToolStrip1"
        '
        'BtnCompositeWorkHeaderListCreate
        '
        Me.BtnCompositeWorkHeaderListCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkHeaderListCreate.Image = My.Resources.Resources.add_16
        Me.BtnCompositeWorkHeaderListCreate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkHeaderListCreate.Name = "BtnCompositeWorkHeaderListCreate"
        Me.BtnCompositeWorkHeaderListCreate.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkHeaderListCreate.Text = "Novo Trabalho Composto"
        '
        'BtnCompositeWorkHeaderListRemove
        '
        Me.BtnCompositeWorkHeaderListRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkHeaderListRemove.Image = My.Resources.Resources.delete_16
        Me.BtnCompositeWorkHeaderListRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkHeaderListRemove.Name = "BtnCompositeWorkHeaderListRemove"
        Me.BtnCompositeWorkHeaderListRemove.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkHeaderListRemove.Text = "Remover Trabalho Composto"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TxtCompositeWorkHeaderListFind
        '
        Me.TxtCompositeWorkHeaderListFind.BackColor = System.Drawing.Color.Honeydew
        Me.TxtCompositeWorkHeaderListFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCompositeWorkHeaderListFind.ForeColor = System.Drawing.Color.DimGray
        Me.TxtCompositeWorkHeaderListFind.Name = "TxtCompositeWorkHeaderListFind"
        Me.TxtCompositeWorkHeaderListFind.Size = New System.Drawing.Size(275, 25)
        '
        'GrpCompositeWorkBodyList
        '
        Me.GrpCompositeWorkBodyList.BackColor = System.Drawing.Color.LightBlue
        Me.GrpCompositeWorkBodyList.Controls.Add(Me.DgvCompositeWorkBodyList)
        Me.GrpCompositeWorkBodyList.Controls.Add(Me.TlbCompositeWorkBodyList)
        Me.GrpCompositeWorkBodyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCompositeWorkBodyList.Location = New System.Drawing.Point(406, 4)
        Me.GrpCompositeWorkBodyList.Name = "GrpCompositeWorkBodyList"
        Me.GrpCompositeWorkBodyList.Size = New System.Drawing.Size(534, 354)
        Me.GrpCompositeWorkBodyList.TabIndex = 7
        Me.GrpCompositeWorkBodyList.TabStop = False
        Me.GrpCompositeWorkBodyList.Text = "Trabalhos Simples Associados .: Lista"
        '
        'DgvCompositeWorkBodyList
        '
        Me.DgvCompositeWorkBodyList.AllowUserToAddRows = False
        Me.DgvCompositeWorkBodyList.AllowUserToDeleteRows = False
        Me.DgvCompositeWorkBodyList.AllowUserToResizeColumns = False
        Me.DgvCompositeWorkBodyList.AllowUserToResizeRows = False
        Me.DgvCompositeWorkBodyList.BackgroundColor = System.Drawing.Color.Azure
        Me.DgvCompositeWorkBodyList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvCompositeWorkBodyList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgvCompositeWorkBodyList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompositeWorkBodyList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColBodyID, Me.ColBodyHeaderID, Me.ColBodyWorkID, Me.ColBodyWorkCode, Me.ColBodyWorkDescription, Me.ColBodyQuantity})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Aqua
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvCompositeWorkBodyList.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgvCompositeWorkBodyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvCompositeWorkBodyList.EnableHeadersVisualStyles = False
        Me.DgvCompositeWorkBodyList.Location = New System.Drawing.Point(3, 41)
        Me.DgvCompositeWorkBodyList.MultiSelect = False
        Me.DgvCompositeWorkBodyList.Name = "DgvCompositeWorkBodyList"
        Me.DgvCompositeWorkBodyList.ReadOnly = True
        Me.DgvCompositeWorkBodyList.RowHeadersVisible = False
        Me.DgvCompositeWorkBodyList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompositeWorkBodyList.Size = New System.Drawing.Size(528, 310)
        Me.DgvCompositeWorkBodyList.TabIndex = 6
        '
        'ColBodyID
        '
        Me.ColBodyID.DataPropertyName = "ID"
        ColBodyID_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyID.DefaultCellStyle = ColBodyID_DefaultCellStyle
        Me.ColBodyID.Frozen = True
        Me.ColBodyID.HeaderText = "ID"
        Me.ColBodyID.Name = "ColBodyID"
        Me.ColBodyID.ReadOnly = True
        Me.ColBodyID.Visible = False
        '
        'ColBodyHeaderID
        '
        Me.ColBodyHeaderID.DataPropertyName = "CompositeWorkHeaderID"
        ColBodyHeaderID_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyHeaderID.DefaultCellStyle = ColBodyHeaderID_DefaultCellStyle
        Me.ColBodyHeaderID.Frozen = True
        Me.ColBodyHeaderID.HeaderText = "HeaderID"
        Me.ColBodyHeaderID.Name = "ColBodyHeaderID"
        Me.ColBodyHeaderID.ReadOnly = True
        Me.ColBodyHeaderID.Visible = False
        '
        'ColBodyWorkID
        '
        Me.ColBodyWorkID.DataPropertyName = "WorkID"
        ColBodyWorkID_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyWorkID.DefaultCellStyle = ColBodyWorkID_DefaultCellStyle
        Me.ColBodyWorkID.Frozen = True
        Me.ColBodyWorkID.HeaderText = "WorkID"
        Me.ColBodyWorkID.Name = "ColBodyWorkID"
        Me.ColBodyWorkID.ReadOnly = True
        Me.ColBodyWorkID.Visible = False
        '
        'ColBodyWorkCode
        '
        Me.ColBodyWorkCode.DataPropertyName = "WorkCode"
        ColBodyWorkCode_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColBodyWorkCode.DefaultCellStyle = ColBodyWorkCode_DefaultCellStyle
        Me.ColBodyWorkCode.Frozen = True
        Me.ColBodyWorkCode.HeaderText = "Código"
        Me.ColBodyWorkCode.Name = "ColBodyWorkCode"
        Me.ColBodyWorkCode.ReadOnly = True
        '
        'ColBodyWorkDescription
        '
        Me.ColBodyWorkDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColBodyWorkDescription.DataPropertyName = "WorkDescription"
        ColBodyWorkDescription_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColBodyWorkDescription.DefaultCellStyle = ColBodyWorkDescription_DefaultCellStyle
        Me.ColBodyWorkDescription.HeaderText = "Descrição"
        Me.ColBodyWorkDescription.Name = "ColBodyWorkDescription"
        Me.ColBodyWorkDescription.ReadOnly = True
        '
        'ColBodyQuantity
        '
        Me.ColBodyQuantity.DataPropertyName = "Quantity"
        ColBodyQuantity_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyQuantity.DefaultCellStyle = ColBodyQuantity_DefaultCellStyle
        Me.ColBodyQuantity.HeaderText = "Quantidade"
        Me.ColBodyQuantity.Name = "ColBodyQuantity"
        Me.ColBodyQuantity.ReadOnly = True
        Me.ColBodyQuantity.Width = 75
        '
        'TlbCompositeWorkBodyList
        '
        Me.TlbCompositeWorkBodyList.BackColor = System.Drawing.Color.LightBlue
        Me.TlbCompositeWorkBodyList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCompositeWorkBodyListCreate, Me.BtnCompositeWorkBodyListRemove})
        Me.TlbCompositeWorkBodyList.Location = New System.Drawing.Point(3, 16)
        Me.TlbCompositeWorkBodyList.Name = "TlbCompositeWorkBodyList"
        Me.TlbCompositeWorkBodyList.Size = New System.Drawing.Size(528, 25)
        Me.TlbCompositeWorkBodyList.TabIndex = 5
        Me.TlbCompositeWorkBodyList.Text = "ToolStrip3"
        '
        'BtnCompositeWorkBodyListCreate
        '
        Me.BtnCompositeWorkBodyListCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkBodyListCreate.Image = My.Resources.Resources.add_16
        Me.BtnCompositeWorkBodyListCreate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkBodyListCreate.Name = "BtnCompositeWorkBodyListCreate"
        Me.BtnCompositeWorkBodyListCreate.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkBodyListCreate.Text = "Novo Trabalho Simples"
        '
        'BtnCompositeWorkBodyListRemove
        '
        Me.BtnCompositeWorkBodyListRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkBodyListRemove.Image = My.Resources.Resources.delete_16
        Me.BtnCompositeWorkBodyListRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkBodyListRemove.Name = "BtnCompositeWorkBodyListRemove"
        Me.BtnCompositeWorkBodyListRemove.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkBodyListRemove.Text = "Remover Trabalho Simples"
        '
        'GrpCompositeWorkHeaderDetail
        '
        Me.GrpCompositeWorkHeaderDetail.BackColor = System.Drawing.Color.LightGreen
        Me.GrpCompositeWorkHeaderDetail.Controls.Add(Me.LblCompositeWorkHeaderDetailDescription)
        Me.GrpCompositeWorkHeaderDetail.Controls.Add(Me.LblCompositeWorkHeaderDetailCode)
        Me.GrpCompositeWorkHeaderDetail.Controls.Add(Me.TxtCompositeWorkHeaderDetailDescription)
        Me.GrpCompositeWorkHeaderDetail.Controls.Add(Me.TxtCompositeWorkHeaderDetailCode)
        Me.GrpCompositeWorkHeaderDetail.Controls.Add(Me.TlbCompositeWorkHeaderDetail)
        Me.GrpCompositeWorkHeaderDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCompositeWorkHeaderDetail.Location = New System.Drawing.Point(4, 365)
        Me.GrpCompositeWorkHeaderDetail.Name = "GrpCompositeWorkHeaderDetail"
        Me.GrpCompositeWorkHeaderDetail.Size = New System.Drawing.Size(395, 192)
        Me.GrpCompositeWorkHeaderDetail.TabIndex = 8
        Me.GrpCompositeWorkHeaderDetail.TabStop = False
        Me.GrpCompositeWorkHeaderDetail.Text = "Trabalho Composto .: Detalhe"
        '
        'LblCompositeWorkHeaderDetailDescription
        '
        Me.LblCompositeWorkHeaderDetailDescription.AutoSize = True
        Me.LblCompositeWorkHeaderDetailDescription.Location = New System.Drawing.Point(6, 79)
        Me.LblCompositeWorkHeaderDetailDescription.Name = "LblCompositeWorkHeaderDetailDescription"
        Me.LblCompositeWorkHeaderDetailDescription.Size = New System.Drawing.Size(55, 13)
        Me.LblCompositeWorkHeaderDetailDescription.TabIndex = 5
        Me.LblCompositeWorkHeaderDetailDescription.Text = "Descrição"
        '
        'LblCompositeWorkHeaderDetailCode
        '
        Me.LblCompositeWorkHeaderDetailCode.AutoSize = True
        Me.LblCompositeWorkHeaderDetailCode.Location = New System.Drawing.Point(6, 53)
        Me.LblCompositeWorkHeaderDetailCode.Name = "LblCompositeWorkHeaderDetailCode"
        Me.LblCompositeWorkHeaderDetailCode.Size = New System.Drawing.Size(40, 13)
        Me.LblCompositeWorkHeaderDetailCode.TabIndex = 4
        Me.LblCompositeWorkHeaderDetailCode.Text = "Código"
        '
        'TxtCompositeWorkHeaderDetailDescription
        '
        Me.TxtCompositeWorkHeaderDetailDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxtCompositeWorkHeaderDetailDescription.BackColor = System.Drawing.Color.Honeydew
        Me.TxtCompositeWorkHeaderDetailDescription.Location = New System.Drawing.Point(67, 76)
        Me.TxtCompositeWorkHeaderDetailDescription.MaxLength = 255
        Me.TxtCompositeWorkHeaderDetailDescription.Multiline = True
        Me.TxtCompositeWorkHeaderDetailDescription.Name = "TxtCompositeWorkHeaderDetailDescription"
        Me.TxtCompositeWorkHeaderDetailDescription.Size = New System.Drawing.Size(318, 102)
        Me.TxtCompositeWorkHeaderDetailDescription.TabIndex = 4
        '
        'TxtCompositeWorkHeaderDetailCode
        '
        Me.TxtCompositeWorkHeaderDetailCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCompositeWorkHeaderDetailCode.BackColor = System.Drawing.Color.Honeydew
        Me.TxtCompositeWorkHeaderDetailCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCompositeWorkHeaderDetailCode.Location = New System.Drawing.Point(67, 50)
        Me.TxtCompositeWorkHeaderDetailCode.MaxLength = 30
        Me.TxtCompositeWorkHeaderDetailCode.Name = "TxtCompositeWorkHeaderDetailCode"
        Me.TxtCompositeWorkHeaderDetailCode.Size = New System.Drawing.Size(318, 20)
        Me.TxtCompositeWorkHeaderDetailCode.TabIndex = 3
        '
        'TlbCompositeWorkHeaderDetail
        '
        Me.TlbCompositeWorkHeaderDetail.BackColor = System.Drawing.Color.LightGreen
        Me.TlbCompositeWorkHeaderDetail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCompositeWorkHeaderDetailSave, Me.BtnCompositeWorkHeaderDetailCancel})
        Me.TlbCompositeWorkHeaderDetail.Location = New System.Drawing.Point(3, 16)
        Me.TlbCompositeWorkHeaderDetail.Name = "TlbCompositeWorkHeaderDetail"
        Me.TlbCompositeWorkHeaderDetail.Size = New System.Drawing.Size(389, 25)
        Me.TlbCompositeWorkHeaderDetail.TabIndex = 2
        Me.TlbCompositeWorkHeaderDetail.Text = "ToolStrip2"
        '
        'BtnCompositeWorkHeaderDetailSave
        '
        Me.BtnCompositeWorkHeaderDetailSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkHeaderDetailSave.Image = My.Resources.Resources.apply_16
        Me.BtnCompositeWorkHeaderDetailSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkHeaderDetailSave.Name = "BtnCompositeWorkHeaderDetailSave"
        Me.BtnCompositeWorkHeaderDetailSave.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkHeaderDetailSave.Text = "Gravar Trabalho Composto"
        '
        'BtnCompositeWorkHeaderDetailCancel
        '
        Me.BtnCompositeWorkHeaderDetailCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkHeaderDetailCancel.Image = My.Resources.Resources.cancel_16
        Me.BtnCompositeWorkHeaderDetailCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkHeaderDetailCancel.Name = "BtnCompositeWorkHeaderDetailCancel"
        Me.BtnCompositeWorkHeaderDetailCancel.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkHeaderDetailCancel.Text = "Cancelar Trabalho Composto"
        '
        'GrpCompositeWorkBodyDetail
        '
        Me.GrpCompositeWorkBodyDetail.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GrpCompositeWorkBodyDetail.Controls.Add(Me.LblCompositeWorkBodyDetailWorkDescription)
        Me.GrpCompositeWorkBodyDetail.Controls.Add(Me.TxtCompositeWorkBodyDetailWorkDescription)
        Me.GrpCompositeWorkBodyDetail.Controls.Add(Me.NudCompositeWorkBodyDetailQuantity)
        Me.GrpCompositeWorkBodyDetail.Controls.Add(Me.LblCompositeWorkBodyDetailQuantity)
        Me.GrpCompositeWorkBodyDetail.Controls.Add(Me.CmbCompositeWorkBodyDetailWorkID)
        Me.GrpCompositeWorkBodyDetail.Controls.Add(Me.LblCompositeWorkBodyDetailWorkID)
        Me.GrpCompositeWorkBodyDetail.Controls.Add(Me.TlbCompositeWorkBodyDetail)
        Me.GrpCompositeWorkBodyDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCompositeWorkBodyDetail.Location = New System.Drawing.Point(406, 365)
        Me.GrpCompositeWorkBodyDetail.Name = "GrpCompositeWorkBodyDetail"
        Me.GrpCompositeWorkBodyDetail.Size = New System.Drawing.Size(534, 192)
        Me.GrpCompositeWorkBodyDetail.TabIndex = 9
        Me.GrpCompositeWorkBodyDetail.TabStop = False
        Me.GrpCompositeWorkBodyDetail.Text = "Trabalho Simples Associado .: Detalhe"
        '
        'LblCompositeWorkBodyDetailWorkDescription
        '
        Me.LblCompositeWorkBodyDetailWorkDescription.AutoSize = True
        Me.LblCompositeWorkBodyDetailWorkDescription.Location = New System.Drawing.Point(6, 80)
        Me.LblCompositeWorkBodyDetailWorkDescription.Name = "LblCompositeWorkBodyDetailWorkDescription"
        Me.LblCompositeWorkBodyDetailWorkDescription.Size = New System.Drawing.Size(55, 13)
        Me.LblCompositeWorkBodyDetailWorkDescription.TabIndex = 11
        Me.LblCompositeWorkBodyDetailWorkDescription.Text = "Descrição"
        '
        'TxtCompositeWorkBodyDetailWorkDescription
        '
        Me.TxtCompositeWorkBodyDetailWorkDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCompositeWorkBodyDetailWorkDescription.BackColor = System.Drawing.Color.Azure
        Me.TxtCompositeWorkBodyDetailWorkDescription.Location = New System.Drawing.Point(74, 77)
        Me.TxtCompositeWorkBodyDetailWorkDescription.MaxLength = 30
        Me.TxtCompositeWorkBodyDetailWorkDescription.Name = "TxtCompositeWorkBodyDetailWorkDescription"
        Me.TxtCompositeWorkBodyDetailWorkDescription.ReadOnly = True
        Me.TxtCompositeWorkBodyDetailWorkDescription.Size = New System.Drawing.Size(451, 20)
        Me.TxtCompositeWorkBodyDetailWorkDescription.TabIndex = 9
        Me.TxtCompositeWorkBodyDetailWorkDescription.TabStop = False
        '
        'NudCompositeWorkBodyDetailQuantity
        '
        Me.NudCompositeWorkBodyDetailQuantity.BackColor = System.Drawing.Color.Azure
        Me.NudCompositeWorkBodyDetailQuantity.Location = New System.Drawing.Point(74, 103)
        Me.NudCompositeWorkBodyDetailQuantity.Name = "NudCompositeWorkBodyDetailQuantity"
        Me.NudCompositeWorkBodyDetailQuantity.Size = New System.Drawing.Size(49, 20)
        Me.NudCompositeWorkBodyDetailQuantity.TabIndex = 10
        '
        'LblCompositeWorkBodyDetailQuantity
        '
        Me.LblCompositeWorkBodyDetailQuantity.AutoSize = True
        Me.LblCompositeWorkBodyDetailQuantity.Location = New System.Drawing.Point(6, 105)
        Me.LblCompositeWorkBodyDetailQuantity.Name = "LblCompositeWorkBodyDetailQuantity"
        Me.LblCompositeWorkBodyDetailQuantity.Size = New System.Drawing.Size(62, 13)
        Me.LblCompositeWorkBodyDetailQuantity.TabIndex = 8
        Me.LblCompositeWorkBodyDetailQuantity.Text = "Quantidade"
        '
        'CmbCompositeWorkBodyDetailWorkID
        '
        Me.CmbCompositeWorkBodyDetailWorkID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCompositeWorkBodyDetailWorkID.BackColor = System.Drawing.Color.Azure
        Me.CmbCompositeWorkBodyDetailWorkID.FormattingEnabled = True
        Me.CmbCompositeWorkBodyDetailWorkID.Location = New System.Drawing.Point(74, 50)
        Me.CmbCompositeWorkBodyDetailWorkID.Name = "CmbCompositeWorkBodyDetailWorkID"
        Me.CmbCompositeWorkBodyDetailWorkID.Size = New System.Drawing.Size(451, 21)
        Me.CmbCompositeWorkBodyDetailWorkID.TabIndex = 8
        '
        'LblCompositeWorkBodyDetailWorkID
        '
        Me.LblCompositeWorkBodyDetailWorkID.AutoSize = True
        Me.LblCompositeWorkBodyDetailWorkID.Location = New System.Drawing.Point(6, 53)
        Me.LblCompositeWorkBodyDetailWorkID.Name = "LblCompositeWorkBodyDetailWorkID"
        Me.LblCompositeWorkBodyDetailWorkID.Size = New System.Drawing.Size(40, 13)
        Me.LblCompositeWorkBodyDetailWorkID.TabIndex = 6
        Me.LblCompositeWorkBodyDetailWorkID.Text = "Código"
        '
        'TlbCompositeWorkBodyDetail
        '
        Me.TlbCompositeWorkBodyDetail.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TlbCompositeWorkBodyDetail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCompositeWorkBodyDetailSave, Me.BtnCompositeWorkBodyDetailCancel})
        Me.TlbCompositeWorkBodyDetail.Location = New System.Drawing.Point(3, 16)
        Me.TlbCompositeWorkBodyDetail.Name = "TlbCompositeWorkBodyDetail"
        Me.TlbCompositeWorkBodyDetail.Size = New System.Drawing.Size(528, 25)
        Me.TlbCompositeWorkBodyDetail.TabIndex = 7
        Me.TlbCompositeWorkBodyDetail.Text = "ToolStrip4"
        '
        'BtnCompositeWorkBodyDetailSave
        '
        Me.BtnCompositeWorkBodyDetailSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkBodyDetailSave.Image = My.Resources.Resources.apply_16
        Me.BtnCompositeWorkBodyDetailSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkBodyDetailSave.Name = "BtnCompositeWorkBodyDetailSave"
        Me.BtnCompositeWorkBodyDetailSave.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkBodyDetailSave.Text = "Gravar Trabalho Simples"
        '
        'BtnCompositeWorkBodyDetailCancel
        '
        Me.BtnCompositeWorkBodyDetailCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkBodyDetailCancel.Image = My.Resources.Resources.cancel_16
        Me.BtnCompositeWorkBodyDetailCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkBodyDetailCancel.Name = "BtnCompositeWorkBodyDetailCancel"
        Me.BtnCompositeWorkBodyDetailCancel.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkBodyDetailCancel.Text = "Cancelar Trabalho Simples"
        '
        'BtnCompositeWorkHeaderListPrint
        '
        Me.BtnCompositeWorkHeaderListPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCompositeWorkHeaderListPrint.Image = My.Resources.Resources.printer11
        Me.BtnCompositeWorkHeaderListPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompositeWorkHeaderListPrint.Name = "BtnCompositeWorkHeaderListPrint"
        Me.BtnCompositeWorkHeaderListPrint.Size = New System.Drawing.Size(23, 22)
        Me.BtnCompositeWorkHeaderListPrint.Text = "Imprimir Trabalhos Compostos"
        '
        'FrmCompositeWork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(944, 561)
        Me.Controls.Add(Me.TlpCompositeWork)
        Me.Name = "FrmCompositeWork"
        Me.Text = "Trabalhos Compostos"
        Me.TlpCompositeWork.ResumeLayout(False)
        Me.GrpCompositeWorkHeaderList.ResumeLayout(False)
        Me.GrpCompositeWorkHeaderList.PerformLayout()
        CType(Me.DgvCompositeWorkHeaderList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbCompositeWorkHeaderList.ResumeLayout(False)
        Me.TlbCompositeWorkHeaderList.PerformLayout()
        Me.GrpCompositeWorkBodyList.ResumeLayout(False)
        Me.GrpCompositeWorkBodyList.PerformLayout()
        CType(Me.DgvCompositeWorkBodyList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbCompositeWorkBodyList.ResumeLayout(False)
        Me.TlbCompositeWorkBodyList.PerformLayout()
        Me.GrpCompositeWorkHeaderDetail.ResumeLayout(False)
        Me.GrpCompositeWorkHeaderDetail.PerformLayout()
        Me.TlbCompositeWorkHeaderDetail.ResumeLayout(False)
        Me.TlbCompositeWorkHeaderDetail.PerformLayout()
        Me.GrpCompositeWorkBodyDetail.ResumeLayout(False)
        Me.GrpCompositeWorkBodyDetail.PerformLayout()
        CType(Me.NudCompositeWorkBodyDetailQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbCompositeWorkBodyDetail.ResumeLayout(False)
        Me.TlbCompositeWorkBodyDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpCompositeWork As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GrpCompositeWorkHeaderList As System.Windows.Forms.GroupBox
    Friend WithEvents DgvCompositeWorkHeaderList As System.Windows.Forms.DataGridView
    Friend WithEvents ColHeaderID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColHeaderCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColHeaderDescription As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents TlbCompositeWorkHeaderList As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnCompositeWorkHeaderListCreate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCompositeWorkHeaderListRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtCompositeWorkHeaderListFind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents GrpCompositeWorkBodyList As System.Windows.Forms.GroupBox
    Friend WithEvents DgvCompositeWorkBodyList As System.Windows.Forms.DataGridView
    Friend WithEvents ColBodyID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyHeaderID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyWorkID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyWorkCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyWorkDescription As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents TlbCompositeWorkBodyList As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnCompositeWorkBodyListCreate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCompositeWorkBodyListRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrpCompositeWorkHeaderDetail As System.Windows.Forms.GroupBox
    Friend WithEvents LblCompositeWorkHeaderDetailDescription As System.Windows.Forms.Label
    Friend WithEvents LblCompositeWorkHeaderDetailCode As System.Windows.Forms.Label
    Friend WithEvents TxtCompositeWorkHeaderDetailDescription As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompositeWorkHeaderDetailCode As System.Windows.Forms.TextBox
    Friend WithEvents TlbCompositeWorkHeaderDetail As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnCompositeWorkHeaderDetailSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCompositeWorkHeaderDetailCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrpCompositeWorkBodyDetail As System.Windows.Forms.GroupBox
    Friend WithEvents LblCompositeWorkBodyDetailWorkDescription As System.Windows.Forms.Label
    Friend WithEvents TxtCompositeWorkBodyDetailWorkDescription As System.Windows.Forms.TextBox
    Friend WithEvents NudCompositeWorkBodyDetailQuantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblCompositeWorkBodyDetailQuantity As System.Windows.Forms.Label
    Friend WithEvents CmbCompositeWorkBodyDetailWorkID As System.Windows.Forms.ComboBox
    Friend WithEvents LblCompositeWorkBodyDetailWorkID As System.Windows.Forms.Label
    Friend WithEvents TlbCompositeWorkBodyDetail As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnCompositeWorkBodyDetailSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCompositeWorkBodyDetailCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCompositeWorkHeaderListPrint As System.Windows.Forms.ToolStripButton
End Class
