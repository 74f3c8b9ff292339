Partial Class Controlo_Producao
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Controlo_Producao))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpData_Fim = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.TreeListView = New WinControls.ListView.TreeListView()
        Me.ContainerColumnHeader1 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader2 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader3 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader4 = New WinControls.ListView.ContainerColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescriçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtpData_Inicio = New System.Windows.Forms.DateTimePicker()
        Me.CmbFiltro = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.XPanderPanelList1 = New BSE.Windows.Forms.XPanderPanelList()
        Me.XPanderPanel1 = New BSE.Windows.Forms.XPanderPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTotalVS = New System.Windows.Forms.Label()
        Me.lblTotalVD = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotalM2 = New System.Windows.Forms.Label()
        Me.lblTotalKG = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblTotalUN = New System.Windows.Forms.Label()
        Me.XPanderPanel2 = New BSE.Windows.Forms.XPanderPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblVS = New System.Windows.Forms.Label()
        Me.lblVD = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblM2 = New System.Windows.Forms.Label()
        Me.lblKg = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblPC = New System.Windows.Forms.Label()
        Me.XPanderPanel3 = New BSE.Windows.Forms.XPanderPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblM2_TD = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblVD_TD = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblVS_TD = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblM2_TG = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblVS_TG = New System.Windows.Forms.Label()
        Me.lblVD_TG = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.XPanderPanel4 = New BSE.Windows.Forms.XPanderPanel()
        Me.ZONASDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZONASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.ZONASTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ZONASTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CLIENTESTableAdapter()
        Me.CLIENTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnPrint = New System.Windows.Forms.ToolStripSplitButton()
        Me.BtnPrintGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnPrintDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel6 = New BSE.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.Panel1.SuspendLayout()
        Me.XPanderPanelList1.SuspendLayout()
        Me.XPanderPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XPanderPanel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.XPanderPanel3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.ZONASDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZONASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(47, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "Filtro :"
        '
        'DtpData_Fim
        '
        Me.DtpData_Fim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpData_Fim.Location = New System.Drawing.Point(569, 18)
        Me.DtpData_Fim.Name = "DtpData_Fim"
        Me.DtpData_Fim.Size = New System.Drawing.Size(77, 20)
        Me.DtpData_Fim.TabIndex = 107
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(497, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Entrega Fim:"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(659, 17)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(70, 23)
        Me.BtnOk.TabIndex = 110
        Me.BtnOk.Text = "Filtrar"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'TreeListView
        '
        Me.TreeListView.AlwaysShowPlusMinus = True
        Me.TreeListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TreeListView.BorderStyle = WinControls.ListView.Enums.BorderStyleType.FixedSingle
        Me.TreeListView.Columns.AddRange(New WinControls.ListView.ContainerColumnHeader() {Me.ContainerColumnHeader1, Me.ContainerColumnHeader2, Me.ContainerColumnHeader3, Me.ContainerColumnHeader4})
        Me.TreeListView.DefaultImageIndex = -1
        Me.TreeListView.DefaultSelectedImageIndex = -1
        Me.TreeListView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeListView.ImageList = Me.ImageList1
        Me.TreeListView.Location = New System.Drawing.Point(49, 61)
        Me.TreeListView.Name = "TreeListView"
        Me.TreeListView.RowSelectColor = System.Drawing.Color.LimeGreen
        Me.TreeListView.Size = New System.Drawing.Size(714, 445)
        Me.TreeListView.TabIndex = 111
        Me.TreeListView.TrackHistory = True
        '
        'ContainerColumnHeader1
        '
        Me.ContainerColumnHeader1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader1.Text = "Código"
        Me.ContainerColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ContainerColumnHeader1.Width = 130
        '
        'ContainerColumnHeader2
        '
        Me.ContainerColumnHeader2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader2.Text = "Nome Cliente"
        Me.ContainerColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ContainerColumnHeader2.Width = 370
        '
        'ContainerColumnHeader3
        '
        Me.ContainerColumnHeader3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader3.Text = "Data Emissão"
        Me.ContainerColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ContainerColumnHeader3.Width = 100
        '
        'ContainerColumnHeader4
        '
        Me.ContainerColumnHeader4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader4.Text = "Data Entrega"
        Me.ContainerColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ContainerColumnHeader4.Width = 94
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "agt_action_success.png")
        Me.ImageList1.Images.SetKeyName(1, "cancel.png")
        Me.ImageList1.Images.SetKeyName(2, "exec.png")
        Me.ImageList1.Images.SetKeyName(3, "vermelho.png")
        Me.ImageList1.Images.SetKeyName(4, "amarelo.png")
        Me.ImageList1.Images.SetKeyName(5, "verde.png")
        '
        'CódigoToolStripMenuItem
        '
        Me.CódigoToolStripMenuItem.Image = My.Resources.Resources.b123
        Me.CódigoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CódigoToolStripMenuItem.Name = "CódigoToolStripMenuItem"
        Me.CódigoToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.CódigoToolStripMenuItem.Text = "Código"
        '
        'DescriçãoToolStripMenuItem
        '
        Me.DescriçãoToolStripMenuItem.Image = My.Resources.Resources.abc
        Me.DescriçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DescriçãoToolStripMenuItem.Name = "DescriçãoToolStripMenuItem"
        Me.DescriçãoToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.DescriçãoToolStripMenuItem.Text = "Descrição"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(309, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Entrega Inicio:"
        '
        'DtpData_Inicio
        '
        Me.DtpData_Inicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpData_Inicio.Location = New System.Drawing.Point(390, 19)
        Me.DtpData_Inicio.Name = "DtpData_Inicio"
        Me.DtpData_Inicio.Size = New System.Drawing.Size(77, 20)
        Me.DtpData_Inicio.TabIndex = 113
        '
        'CmbFiltro
        '
        Me.CmbFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFiltro.FormattingEnabled = True
        Me.CmbFiltro.Items.AddRange(New Object() {"Ordens a Faturar", "Ordens Faturadas", "Todas as Ordens", "Ordens a Produzir", "Ordens em Produção", "Ordens Prontas Expedir", "Ordens Prontas Expedir Por Zona"})
        Me.CmbFiltro.Location = New System.Drawing.Point(88, 18)
        Me.CmbFiltro.Name = "CmbFiltro"
        Me.CmbFiltro.Size = New System.Drawing.Size(195, 21)
        Me.CmbFiltro.TabIndex = 115
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.XPanderPanelList1)
        Me.Panel1.Location = New System.Drawing.Point(772, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(269, 446)
        Me.Panel1.TabIndex = 117
        '
        'XPanderPanelList1
        '
        Me.XPanderPanelList1.CaptionStyle = BSE.Windows.Forms.CaptionStyle.Flat
        Me.XPanderPanelList1.ColorScheme = BSE.Windows.Forms.ColorScheme.Custom
        Me.XPanderPanelList1.Controls.Add(Me.XPanderPanel1)
        Me.XPanderPanelList1.Controls.Add(Me.XPanderPanel2)
        Me.XPanderPanelList1.Controls.Add(Me.XPanderPanel3)
        Me.XPanderPanelList1.Controls.Add(Me.XPanderPanel4)
        Me.XPanderPanelList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPanderPanelList1.GradientBackground = System.Drawing.Color.Empty
        Me.XPanderPanelList1.Location = New System.Drawing.Point(0, 0)
        Me.XPanderPanelList1.Name = "XPanderPanelList1"
        Me.XPanderPanelList1.PanelStyle = BSE.Windows.Forms.PanelStyle.Office2007
        Me.XPanderPanelList1.Size = New System.Drawing.Size(265, 442)
        Me.XPanderPanelList1.TabIndex = 122
        Me.XPanderPanelList1.Text = "XPanderPanelList1"
        '
        'XPanderPanel1
        '
        Me.XPanderPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.XPanderPanel1.CaptionFont = New System.Drawing.Font("BankGothic Md BT", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPanderPanel1.CaptionForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel1.CloseIconForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.XPanderPanel1.ColorCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.XPanderPanel1.ColorCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.XPanderPanel1.ColorCaptionGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.XPanderPanel1.ColorFlatCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.XPanderPanel1.ColorFlatCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XPanderPanel1.ColorScheme = BSE.Windows.Forms.ColorScheme.Custom
        Me.XPanderPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.XPanderPanel1.Expand = True
        Me.XPanderPanel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel1.Image = My.Resources.Resources.documentinfo
        Me.XPanderPanel1.InnerBorderColor = System.Drawing.Color.White
        Me.XPanderPanel1.Name = "XPanderPanel1"
        Me.XPanderPanel1.PanelStyle = BSE.Windows.Forms.PanelStyle.Office2007
        Me.XPanderPanel1.Size = New System.Drawing.Size(265, 367)
        Me.XPanderPanel1.TabIndex = 0
        Me.XPanderPanel1.Text = "Geral"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalVS, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalVD, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalM2, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalKG, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalUN, 0, 9)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 26)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(259, 335)
        Me.TableLayoutPanel1.TabIndex = 125
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(253, 33)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Total Peças (un)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(253, 33)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Total Vidros Simples"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalVS
        '
        Me.lblTotalVS.AutoSize = True
        Me.lblTotalVS.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalVS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalVS.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVS.Location = New System.Drawing.Point(3, 33)
        Me.lblTotalVS.Name = "lblTotalVS"
        Me.lblTotalVS.Size = New System.Drawing.Size(253, 33)
        Me.lblTotalVS.TabIndex = 10
        Me.lblTotalVS.Text = "0"
        Me.lblTotalVS.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalVD
        '
        Me.lblTotalVD.AutoSize = True
        Me.lblTotalVD.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalVD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalVD.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVD.Location = New System.Drawing.Point(3, 99)
        Me.lblTotalVD.Name = "lblTotalVD"
        Me.lblTotalVD.Size = New System.Drawing.Size(253, 33)
        Me.lblTotalVD.TabIndex = 11
        Me.lblTotalVD.Text = "0"
        Me.lblTotalVD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(253, 33)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Total Vidros Duplos"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalM2
        '
        Me.lblTotalM2.AutoSize = True
        Me.lblTotalM2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalM2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalM2.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalM2.Location = New System.Drawing.Point(3, 165)
        Me.lblTotalM2.Name = "lblTotalM2"
        Me.lblTotalM2.Size = New System.Drawing.Size(253, 33)
        Me.lblTotalM2.TabIndex = 12
        Me.lblTotalM2.Text = "0,00"
        Me.lblTotalM2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalKG
        '
        Me.lblTotalKG.AutoSize = True
        Me.lblTotalKG.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalKG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalKG.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalKG.Location = New System.Drawing.Point(3, 231)
        Me.lblTotalKG.Name = "lblTotalKG"
        Me.lblTotalKG.Size = New System.Drawing.Size(253, 33)
        Me.lblTotalKG.TabIndex = 13
        Me.lblTotalKG.Text = "0,00"
        Me.lblTotalKG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(253, 33)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Área Total (M2)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(253, 33)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Total Peso (kg)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalUN
        '
        Me.lblTotalUN.AutoSize = True
        Me.lblTotalUN.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalUN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalUN.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalUN.Location = New System.Drawing.Point(3, 297)
        Me.lblTotalUN.Name = "lblTotalUN"
        Me.lblTotalUN.Size = New System.Drawing.Size(253, 38)
        Me.lblTotalUN.TabIndex = 14
        Me.lblTotalUN.Text = "0"
        Me.lblTotalUN.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'XPanderPanel2
        '
        Me.XPanderPanel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.XPanderPanel2.CaptionFont = New System.Drawing.Font("BankGothic Md BT", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPanderPanel2.CaptionForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel2.CloseIconForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.XPanderPanel2.ColorCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.XPanderPanel2.ColorCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.XPanderPanel2.ColorCaptionGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.XPanderPanel2.ColorFlatCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.XPanderPanel2.ColorFlatCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XPanderPanel2.ColorScheme = BSE.Windows.Forms.ColorScheme.Custom
        Me.XPanderPanel2.Controls.Add(Me.TableLayoutPanel2)
        Me.XPanderPanel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel2.Image = My.Resources.Resources.winprops
        Me.XPanderPanel2.InnerBorderColor = System.Drawing.Color.White
        Me.XPanderPanel2.Name = "XPanderPanel2"
        Me.XPanderPanel2.PanelStyle = BSE.Windows.Forms.PanelStyle.Office2007
        Me.XPanderPanel2.Size = New System.Drawing.Size(265, 25)
        Me.XPanderPanel2.TabIndex = 1
        Me.XPanderPanel2.Text = "Documento"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVS, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVD, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblM2, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblKg, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPC, 0, 9)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 26)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(259, 334)
        Me.TableLayoutPanel2.TabIndex = 126
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.LightGray
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(253, 33)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Total Peças (un)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(253, 33)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Total Vidros Simples"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVS
        '
        Me.lblVS.AutoSize = True
        Me.lblVS.BackColor = System.Drawing.Color.Transparent
        Me.lblVS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVS.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVS.Location = New System.Drawing.Point(3, 33)
        Me.lblVS.Name = "lblVS"
        Me.lblVS.Size = New System.Drawing.Size(253, 33)
        Me.lblVS.TabIndex = 10
        Me.lblVS.Text = "0"
        Me.lblVS.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVD
        '
        Me.lblVD.AutoSize = True
        Me.lblVD.BackColor = System.Drawing.Color.Transparent
        Me.lblVD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVD.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVD.Location = New System.Drawing.Point(3, 99)
        Me.lblVD.Name = "lblVD"
        Me.lblVD.Size = New System.Drawing.Size(253, 33)
        Me.lblVD.TabIndex = 11
        Me.lblVD.Text = "0"
        Me.lblVD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.LightGray
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(253, 33)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Total Vidros Duplos"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblM2
        '
        Me.lblM2.AutoSize = True
        Me.lblM2.BackColor = System.Drawing.Color.Transparent
        Me.lblM2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM2.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblM2.Location = New System.Drawing.Point(3, 165)
        Me.lblM2.Name = "lblM2"
        Me.lblM2.Size = New System.Drawing.Size(253, 33)
        Me.lblM2.TabIndex = 12
        Me.lblM2.Text = "0,00"
        Me.lblM2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblKg
        '
        Me.lblKg.AutoSize = True
        Me.lblKg.BackColor = System.Drawing.Color.Transparent
        Me.lblKg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKg.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKg.Location = New System.Drawing.Point(3, 231)
        Me.lblKg.Name = "lblKg"
        Me.lblKg.Size = New System.Drawing.Size(253, 33)
        Me.lblKg.TabIndex = 13
        Me.lblKg.Text = "0,00"
        Me.lblKg.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.LightGray
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 132)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(253, 33)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Área Total (M2)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.LightGray
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 198)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(253, 33)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Total Peso (kg)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPC
        '
        Me.lblPC.AutoSize = True
        Me.lblPC.BackColor = System.Drawing.Color.Transparent
        Me.lblPC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPC.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPC.Location = New System.Drawing.Point(3, 297)
        Me.lblPC.Name = "lblPC"
        Me.lblPC.Size = New System.Drawing.Size(253, 37)
        Me.lblPC.TabIndex = 14
        Me.lblPC.Text = "0"
        Me.lblPC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'XPanderPanel3
        '
        Me.XPanderPanel3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.XPanderPanel3.CaptionFont = New System.Drawing.Font("BankGothic Md BT", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPanderPanel3.CaptionForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel3.CloseIconForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.XPanderPanel3.ColorCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.XPanderPanel3.ColorCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.XPanderPanel3.ColorCaptionGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.XPanderPanel3.ColorFlatCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.XPanderPanel3.ColorFlatCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XPanderPanel3.ColorScheme = BSE.Windows.Forms.ColorScheme.Custom
        Me.XPanderPanel3.Controls.Add(Me.TableLayoutPanel3)
        Me.XPanderPanel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel3.Image = My.Resources.Resources.Tempera
        Me.XPanderPanel3.InnerBorderColor = System.Drawing.Color.White
        Me.XPanderPanel3.Name = "XPanderPanel3"
        Me.XPanderPanel3.PanelStyle = BSE.Windows.Forms.PanelStyle.Office2007
        Me.XPanderPanel3.Size = New System.Drawing.Size(265, 25)
        Me.XPanderPanel3.TabIndex = 2
        Me.XPanderPanel3.Text = "Tempera"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblM2_TD, 0, 13)
        Me.TableLayoutPanel3.Controls.Add(Me.Label26, 0, 12)
        Me.TableLayoutPanel3.Controls.Add(Me.lblVD_TD, 0, 11)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 0, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.lblVS_TD, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.Label25, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblM2_TG, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblVS_TG, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblVD_TG, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 3)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 26)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 14
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.433964!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.703504!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.738545!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(259, 334)
        Me.TableLayoutPanel3.TabIndex = 127
        '
        'lblM2_TD
        '
        Me.lblM2_TD.BackColor = System.Drawing.Color.Transparent
        Me.lblM2_TD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM2_TD.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblM2_TD.Location = New System.Drawing.Point(3, 305)
        Me.lblM2_TD.Name = "lblM2_TD"
        Me.lblM2_TD.Size = New System.Drawing.Size(253, 29)
        Me.lblM2_TD.TabIndex = 20
        Me.lblM2_TD.Text = "0,00"
        Me.lblM2_TD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightGray
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 283)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(253, 22)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "Área Total (M2)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVD_TD
        '
        Me.lblVD_TD.BackColor = System.Drawing.Color.Transparent
        Me.lblVD_TD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVD_TD.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVD_TD.Location = New System.Drawing.Point(3, 261)
        Me.lblVD_TD.Name = "lblVD_TD"
        Me.lblVD_TD.Size = New System.Drawing.Size(253, 22)
        Me.lblVD_TD.TabIndex = 18
        Me.lblVD_TD.Text = "0"
        Me.lblVD_TD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.LightGray
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 239)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(253, 22)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Vidros Duplos"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVS_TD
        '
        Me.lblVS_TD.BackColor = System.Drawing.Color.Transparent
        Me.lblVS_TD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVS_TD.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVS_TD.Location = New System.Drawing.Point(3, 217)
        Me.lblVS_TD.Name = "lblVS_TD"
        Me.lblVS_TD.Size = New System.Drawing.Size(253, 22)
        Me.lblVS_TD.TabIndex = 16
        Me.lblVS_TD.Text = "0"
        Me.lblVS_TD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 195)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(253, 22)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Vidros Simples"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.DarkGray
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("BankGothic Md BT", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 163)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(253, 32)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "DOCUMENTO"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DarkGray
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("BankGothic Md BT", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(253, 31)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "GERAL"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM2_TG
        '
        Me.lblM2_TG.BackColor = System.Drawing.Color.Transparent
        Me.lblM2_TG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM2_TG.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblM2_TG.Location = New System.Drawing.Point(3, 141)
        Me.lblM2_TG.Name = "lblM2_TG"
        Me.lblM2_TG.Size = New System.Drawing.Size(253, 22)
        Me.lblM2_TG.TabIndex = 12
        Me.lblM2_TG.Text = "0,00"
        Me.lblM2_TG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.LightGray
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 119)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(253, 22)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Área Total (M2)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(253, 22)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Vidros Simples"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVS_TG
        '
        Me.lblVS_TG.BackColor = System.Drawing.Color.Transparent
        Me.lblVS_TG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVS_TG.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVS_TG.Location = New System.Drawing.Point(3, 53)
        Me.lblVS_TG.Name = "lblVS_TG"
        Me.lblVS_TG.Size = New System.Drawing.Size(253, 22)
        Me.lblVS_TG.TabIndex = 10
        Me.lblVS_TG.Text = "0"
        Me.lblVS_TG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVD_TG
        '
        Me.lblVD_TG.BackColor = System.Drawing.Color.Transparent
        Me.lblVD_TG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVD_TG.Font = New System.Drawing.Font("BankGothic Lt BT", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVD_TG.Location = New System.Drawing.Point(3, 97)
        Me.lblVD_TG.Name = "lblVD_TG"
        Me.lblVD_TG.Size = New System.Drawing.Size(253, 22)
        Me.lblVD_TG.TabIndex = 11
        Me.lblVD_TG.Text = "0"
        Me.lblVD_TG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightGray
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("BankGothic Md BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(253, 22)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Vidros Duplos"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XPanderPanel4
        '
        Me.XPanderPanel4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.XPanderPanel4.CaptionFont = New System.Drawing.Font("BankGothic Md BT", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPanderPanel4.CaptionForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel4.CloseIconForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.XPanderPanel4.ColorCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.XPanderPanel4.ColorCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.XPanderPanel4.ColorCaptionGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.XPanderPanel4.ColorFlatCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.XPanderPanel4.ColorFlatCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XPanderPanel4.ColorScheme = BSE.Windows.Forms.ColorScheme.Custom
        Me.XPanderPanel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XPanderPanel4.Image = My.Resources.Resources.VDuplo2
        Me.XPanderPanel4.InnerBorderColor = System.Drawing.Color.White
        Me.XPanderPanel4.Name = "XPanderPanel4"
        Me.XPanderPanel4.PanelStyle = BSE.Windows.Forms.PanelStyle.Office2007
        Me.XPanderPanel4.Size = New System.Drawing.Size(265, 25)
        Me.XPanderPanel4.TabIndex = 3
        Me.XPanderPanel4.Text = "Vidro Duplo"
        '
        'ZONASDataGridView
        '
        Me.ZONASDataGridView.AllowUserToAddRows = False
        Me.ZONASDataGridView.AllowUserToDeleteRows = False
        Me.ZONASDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.ZONASDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.ZONASDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZONASDataGridView.AutoGenerateColumns = False
        Me.ZONASDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.ZONASDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ZONASDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ZONASDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.ZONASDataGridView.DataSource = Me.ZONASBindingSource
        Me.ZONASDataGridView.Location = New System.Drawing.Point(772, 60)
        Me.ZONASDataGridView.Name = "ZONASDataGridView"
        Me.ZONASDataGridView.ReadOnly = True
        Me.ZONASDataGridView.RowHeadersVisible = False
        Me.ZONASDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ZONASDataGridView.Size = New System.Drawing.Size(269, 446)
        Me.ZONASDataGridView.TabIndex = 124
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Descricao"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descricao"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Codigo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'ZONASBindingSource
        '
        Me.ZONASBindingSource.DataMember = "ZONAS"
        Me.ZONASBindingSource.DataSource = Me.BrirobexDataset
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ZONASTableAdapter
        '
        Me.ZONASTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.ABRVDOCSTableAdapter = Nothing
        Me.TableAdapterManager.AGDIMENSIONAISTableAdapter = Nothing
        Me.TableAdapterManager.AGFORMASTableAdapter = Nothing
        Me.TableAdapterManager.AGRAVAMENTOS_LINHATableAdapter = Nothing
        Me.TableAdapterManager.ARMAZENSTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BANCOSTableAdapter = Nothing
        Me.TableAdapterManager.CAPACIDADES_PRODTableAdapter = Nothing
        Me.TableAdapterManager.CATEGORIASTableAdapter = Nothing
        Me.TableAdapterManager.CAVALETESTableAdapter = Nothing
        Me.TableAdapterManager.CENTROSCUSTOSTableAdapter = Nothing
        Me.TableAdapterManager.CLIENTESTableAdapter = Me.CLIENTESTableAdapter
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter = Nothing
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter = Nothing
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Nothing
        Me.TableAdapterManager.CONFIGURACOESTableAdapter = Nothing
        Me.TableAdapterManager.CONTACTOSTableAdapter = Nothing
        Me.TableAdapterManager.CONTAS_SNCTableAdapter = Nothing
        Me.TableAdapterManager.CORESTableAdapter = Nothing
        Me.TableAdapterManager.CutTableAdapter = Nothing
        Me.TableAdapterManager.DELETEPASSTableAdapter = Nothing
        Me.TableAdapterManager.DEPARTAMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.DESCONTOS_CLIENTES_WORKSTableAdapter = Nothing
        Me.TableAdapterManager.DOCFINAL_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCFINAL_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_BTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_2TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_3TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LNTableAdapter = Nothing
        Me.TableAdapterManager.EMPRESA1TableAdapter = Nothing
        Me.TableAdapterManager.EMPRESATableAdapter = Nothing
        Me.TableAdapterManager.ESTORCAMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.FABRICANTES_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.FUNCIONARIOSTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Nothing
        Me.TableAdapterManager.ISENCOES_IVATableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_CBTableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_FOR_CBTableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_FOR_LNTableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_LNTableAdapter = Nothing
        Me.TableAdapterManager.LINHA_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_LNTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_LNTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_CBTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_LNTableAdapter = Nothing
        Me.TableAdapterManager.MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.MODO_CALCULOTableAdapter = Nothing
        Me.TableAdapterManager.ModulosTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.NEW_TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.NEW_TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.OBRASTableAdapter = Nothing
        Me.TableAdapterManager.ON_USERS2TableAdapter = Nothing
        Me.TableAdapterManager.OptimizacoesTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTOS_COMISSOES_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTOS_COMISSOES_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAISESTableAdapter = Nothing
        Me.TableAdapterManager.PERFIL_VD_DOCUMENTOTableAdapter = Nothing
        Me.TableAdapterManager.PieceTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOS_FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_LNTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.RINCAO_VD_DOCUMENTOTableAdapter = Nothing
        Me.TableAdapterManager.SERIES_DOCTableAdapter = Nothing
        Me.TableAdapterManager.SheetInfoTableAdapter = Nothing
        Me.TableAdapterManager.SMSSTableAdapter = Nothing
        Me.TableAdapterManager.STOCKLOTESTableAdapter = Nothing
        Me.TableAdapterManager.SUB_MOLDESTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.TALAO_DEPOSITO_CBTableAdapter = Nothing
        Me.TableAdapterManager.TALAO_DEPOSITO_LNTableAdapter = Nothing
        Me.TableAdapterManager.TBPRECOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.TBPRECOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.TIPO_MOEDATableAdapter = Nothing
        Me.TableAdapterManager.TIPO_RAPPELTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_CLIENTETableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DESCONTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DESPESASTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Nothing
        Me.TableAdapterManager.ZONASTableAdapter = Me.ZONASTableAdapter
        '
        'CLIENTESTableAdapter
        '
        Me.CLIENTESTableAdapter.ClearBeforeFill = True
        '
        'CLIENTESBindingSource
        '
        Me.CLIENTESBindingSource.DataMember = "CLIENTES"
        Me.CLIENTESBindingSource.DataSource = Me.BrirobexDataset
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrint})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(49, 536)
        Me.ToolStrip1.TabIndex = 119
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnPrint
        '
        Me.BtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrintGeneral, Me.BtnPrintDetail})
        Me.BtnPrint.Image = My.Resources.Resources.printer1
        Me.BtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(46, 36)
        Me.BtnPrint.Text = "Imprimir"
        '
        'BtnPrintGeneral
        '
        Me.BtnPrintGeneral.Name = "BtnPrintGeneral"
        Me.BtnPrintGeneral.Size = New System.Drawing.Size(180, 22)
        Me.BtnPrintGeneral.Text = "Geral"
        '
        'BtnPrintDetail
        '
        Me.BtnPrintDetail.Name = "BtnPrintDetail"
        Me.BtnPrintDetail.Size = New System.Drawing.Size(180, 22)
        Me.BtnPrintDetail.Text = "Detalhe"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Panel6.CaptionFont = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Panel6.CaptionForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel6.CloseIconForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel6.CollapsedCaptionForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel6.ColorCaptionGradientBegin = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel6.ColorCaptionGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.Panel6.ColorCaptionGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Panel6.ColorContentPanelGradientBegin = System.Drawing.Color.Empty
        Me.Panel6.ColorContentPanelGradientEnd = System.Drawing.Color.Empty
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel6.Image = Nothing
        Me.Panel6.InnerBorderColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(732, 107)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.PanelStyle = BSE.Windows.Forms.PanelStyle.Office2007
        Me.Panel6.ShowCloseIcon = True
        Me.Panel6.ShowExpandIcon = True
        Me.Panel6.ShowTransparentBackground = False
        Me.Panel6.ShowXPanderPanelProfessionalStyle = True
        Me.Panel6.Size = New System.Drawing.Size(19, 18)
        Me.Panel6.TabIndex = 121
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(49, 514)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1001, 22)
        Me.StatusStrip1.TabIndex = 126
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'Controlo_Producao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1050, 536)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ZONASDataGridView)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CmbFiltro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtpData_Inicio)
        Me.Controls.Add(Me.TreeListView)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtpData_Fim)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel6)
        Me.DoubleBuffered = True
        Me.Name = "Controlo_Producao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planeamento Cargas | Produção"
        Me.Panel1.ResumeLayout(False)
        Me.XPanderPanelList1.ResumeLayout(False)
        Me.XPanderPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.XPanderPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.XPanderPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.ZONASDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZONASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
