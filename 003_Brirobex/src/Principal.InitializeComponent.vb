' InitializeComponent of Principal, which Principal.Constructor.vb's constructor calls: it creates the
' fields that the Principal*.Designer.vb and Principal*.vb files declare and lays out the ribbon (one
' tab strip, one RibbonPanel per RibbonTabItem, RibbonBars holding the ButtonItems), the application
' menu and its backstage pages (SuperTabControl1 with the ButtonX items) and the status strip.
' Captions come from each item's permission key (SecurityAppSection). Generated from the declarations.
Partial Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TabStrip As New System.Windows.Forms.MenuStrip()
        Dim StatusStrip1 As New System.Windows.Forms.StatusStrip()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.Office2007StartButton2 = New DevComponents.DotNetBar.Office2007StartButton()
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItemGroup1 = New DevComponents.DotNetBar.RibbonTabItemGroup()
        Me.RibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem5 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem6 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel7 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar17 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem38 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonTabItem7 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.ToolStripStatusLabel4 = New DevComponents.DotNetBar.LabelItem()
        Me.PBarRestart = New DevComponents.DotNetBar.ProgressBarItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.lblUser = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem()
        Me.lbluserLevel = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem()
        Me.stsBDados = New DevComponents.DotNetBar.LabelItem()
        Me.lblBuild = New DevComponents.DotNetBar.LabelItem()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.ButtonItem41 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem42 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem45 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX23 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX20 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX22 = New DevComponents.DotNetBar.ButtonX()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem78 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem79 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem80 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem67 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem68 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX24 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX25 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX26 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX27 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX28 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX30 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX31 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX29 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX33 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem63 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem77 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem81 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem82 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem83 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem84 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel8 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar16 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem85 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem87 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonTabItem8 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.ButtonItem88 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem89 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar18 = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem90 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem91 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem93 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem94 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX35 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX36 = New DevComponents.DotNetBar.ButtonX()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RibbonBar20 = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem97 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem98 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem92 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem96 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem99 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem100 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar21 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem101 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem102 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem103 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem104 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem105 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem72 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem73 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem69 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem70 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem71 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem74 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem75 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem76 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar()
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar()
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem48 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem64 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem65 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem62 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem46 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem52 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem53 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem54 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem55 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem56 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem57 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem58 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem59 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem60 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem61 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar15 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Clock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.ON_USERS2BindingSource = New System.Windows.Forms.BindingSource()
        Me.ON_USERS2TableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ON_USERS2TableAdapter()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.User_Level = New System.Windows.Forms.ToolStripStatusLabel()
        Me.smsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Actualiza = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Restart = New System.Windows.Forms.Timer(Me.components)
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem44 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem39 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem37 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnFacturasRecibo = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem51 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem50 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX21 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem47 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem106 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem66 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX34 = New DevComponents.DotNetBar.ButtonX()
        Me.RibbonBar19 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem108 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem95 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem49 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem86 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem107 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX32 = New DevComponents.DotNetBar.ButtonX()
        Me.BtnAuditarDocs = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnDatabaseVerify = New DevComponents.DotNetBar.ButtonItem()
        Me.LblDeviceID = New DevComponents.DotNetBar.LabelItem()
        Me.BtnCompositeWork = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnDownPayments = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCompositeProduct = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCapacity = New DevComponents.DotNetBar.ButtonItem()
        Me.lblUserRole = New DevComponents.DotNetBar.LabelItem()
        Me.lblSeller = New DevComponents.DotNetBar.LabelItem()
        Me.lblClientsGroup = New DevComponents.DotNetBar.LabelItem()
        Me.RibbonPanel9 = New DevComponents.DotNetBar.RibbonPanel()
        Me.BarProductManagement = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnProductManagement = New DevComponents.DotNetBar.ButtonItem()
        Me.TabProductManagement = New DevComponents.DotNetBar.RibbonTabItem()
        Me.BtnItemStock = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnStockZero = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnStockManual = New DevComponents.DotNetBar.ButtonItem()
        Me.SuspendLayout()
        Me.RibbonControl1.SuspendLayout()
        '
        'TabStrip
        '
        TabStrip.Dock = System.Windows.Forms.DockStyle.Top
        TabStrip.Items.Add(Me.Office2007StartButton2)
        TabStrip.Items.Add(Me.RibbonTabItem1)
        TabStrip.Items.Add(Me.RibbonTabItem2)
        TabStrip.Items.Add(Me.RibbonTabItem3)
        TabStrip.Items.Add(Me.RibbonTabItem4)
        TabStrip.Items.Add(Me.RibbonTabItem5)
        TabStrip.Items.Add(Me.RibbonTabItem6)
        TabStrip.Items.Add(Me.RibbonTabItem7)
        TabStrip.Items.Add(Me.RibbonTabItem8)
        TabStrip.Items.Add(Me.TabProductManagement)
        '
        'Office2007StartButton2
        '
        Me.Office2007StartButton2.Name = "Office2007StartButton2"
        Me.Office2007StartButton2.Text = "Brirobex"
        Me.Office2007StartButton2.Tag = Me.SuperTabControl1
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem14)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem15)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem16)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem17)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem18)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem1)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem2)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem3)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem4)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem22)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem42)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem45)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem63)
        Me.Office2007StartButton2.DropDownItems.Add(Me.ButtonItem77)
        '
        'ButtonItem14
        '
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "Estilo"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "Estilo 15"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "Estilo 16"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.Text = "Estilo 17"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "Estilo 18"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Estilo 1"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Estilo 2"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Estilo 3"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Estilo 4"
        '
        'ButtonItem22
        '
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Text = "Expandir/Encolher barra de atalhos"
        '
        'ButtonItem42
        '
        Me.ButtonItem42.Name = "ButtonItem42"
        Me.ButtonItem42.Text = "Configuracoes"
        '
        'ButtonItem45
        '
        Me.ButtonItem45.Name = "ButtonItem45"
        Me.ButtonItem45.Text = "Sair do Programa"
        '
        'ButtonItem63
        '
        Me.ButtonItem63.Name = "ButtonItem63"
        Me.ButtonItem63.Text = "Estilo 63"
        '
        'ButtonItem77
        '
        Me.ButtonItem77.Name = "ButtonItem77"
        Me.ButtonItem77.Text = "Estilo 77"
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Text = "Tabelas"
        Me.RibbonTabItem1.Tag = Me.RibbonPanel1
        '
        'RibbonTabItem2
        '
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Text = "Vendas"
        Me.RibbonTabItem2.Tag = Me.RibbonPanel2
        '
        'RibbonTabItem3
        '
        Me.RibbonTabItem3.Name = "RibbonTabItem3"
        Me.RibbonTabItem3.Text = "Compras"
        Me.RibbonTabItem3.Tag = Me.RibbonPanel3
        '
        'RibbonTabItem4
        '
        Me.RibbonTabItem4.Name = "RibbonTabItem4"
        Me.RibbonTabItem4.Text = "Mapas"
        Me.RibbonTabItem4.Tag = Me.RibbonPanel4
        '
        'RibbonTabItem5
        '
        Me.RibbonTabItem5.Name = "RibbonTabItem5"
        Me.RibbonTabItem5.Text = "Contas Correntes"
        Me.RibbonTabItem5.Tag = Me.RibbonPanel5
        '
        'RibbonTabItem6
        '
        Me.RibbonTabItem6.Name = "RibbonTabItem6"
        Me.RibbonTabItem6.Text = "Produção"
        Me.RibbonTabItem6.Tag = Me.RibbonPanel6
        '
        'RibbonTabItem7
        '
        Me.RibbonTabItem7.Name = "RibbonTabItem7"
        Me.RibbonTabItem7.Text = "Outros"
        Me.RibbonTabItem7.Tag = Me.RibbonPanel7
        '
        'RibbonTabItem8
        '
        Me.RibbonTabItem8.Name = "RibbonTabItem8"
        Me.RibbonTabItem8.Text = "Ajuda"
        Me.RibbonTabItem8.Tag = Me.RibbonPanel8
        '
        'TabProductManagement
        '
        Me.TabProductManagement.Name = "TabProductManagement"
        Me.TabProductManagement.Text = "Gestão"
        Me.TabProductManagement.Tag = Me.RibbonPanel9
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.Text = "Smss"
        '
        'ButtonItem38
        '
        Me.ButtonItem38.Name = "ButtonItem38"
        Me.ButtonItem38.Text = "Frmsaft10401"
        '
        'ButtonItem41
        '
        Me.ButtonItem41.Name = "ButtonItem41"
        Me.ButtonItem41.Text = "Menu Principal"
        '
        'RibbonBar17
        '
        Me.RibbonBar17.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar17.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar17.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem25, Me.ButtonItem38, Me.ButtonItem41})
        Me.RibbonBar17.Name = "RibbonBar17"
        '
        'ButtonItem85
        '
        Me.ButtonItem85.Name = "ButtonItem85"
        Me.ButtonItem85.Text = "Ajuda"
        '
        'ButtonItem87
        '
        Me.ButtonItem87.Name = "ButtonItem87"
        Me.ButtonItem87.Text = "Aboutbox1"
        '
        'ButtonItem88
        '
        Me.ButtonItem88.Name = "ButtonItem88"
        Me.ButtonItem88.Text = "Confatorders"
        '
        'ButtonItem89
        '
        Me.ButtonItem89.Name = "ButtonItem89"
        Me.ButtonItem89.Text = "Faturas Simplificadas"
        '
        'RibbonBar16
        '
        Me.RibbonBar16.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar16.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar16.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem85, Me.ButtonItem87, Me.ButtonItem88, Me.ButtonItem89})
        Me.RibbonBar16.Name = "RibbonBar16"
        '
        'ButtonItem90
        '
        Me.ButtonItem90.Name = "ButtonItem90"
        Me.ButtonItem90.Text = "Balancete"
        '
        'ButtonItem91
        '
        Me.ButtonItem91.Name = "ButtonItem91"
        Me.ButtonItem91.Text = "Balancete For"
        '
        'ButtonItem93
        '
        Me.ButtonItem93.Name = "ButtonItem93"
        Me.ButtonItem93.Text = "Stock Minimo"
        '
        'ButtonItem94
        '
        Me.ButtonItem94.Name = "ButtonItem94"
        Me.ButtonItem94.Text = "Stock Encomendado"
        '
        'RibbonBar18
        '
        Me.RibbonBar18.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar18.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar18.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem90, Me.ButtonItem91, Me.ButtonItem93, Me.ButtonItem94})
        Me.RibbonBar18.Name = "RibbonBar18"
        '
        'ButtonItem97
        '
        Me.ButtonItem97.Name = "ButtonItem97"
        Me.ButtonItem97.Text = "Respagamentos"
        '
        'ButtonItem98
        '
        Me.ButtonItem98.Name = "ButtonItem98"
        Me.ButtonItem98.Text = "Respagamentos For"
        '
        'ButtonItem92
        '
        Me.ButtonItem92.Name = "ButtonItem92"
        Me.ButtonItem92.Text = "Comissoes Vendedor"
        '
        'ButtonItem96
        '
        Me.ButtonItem96.Name = "ButtonItem96"
        Me.ButtonItem96.Text = "Movimentacao Activos Proprios"
        '
        'ButtonItem99
        '
        Me.ButtonItem99.Name = "ButtonItem99"
        Me.ButtonItem99.Text = "Mapadespesas"
        '
        'ButtonItem100
        '
        Me.ButtonItem100.Name = "ButtonItem100"
        Me.ButtonItem100.Text = "Verchanges"
        '
        'RibbonBar20
        '
        Me.RibbonBar20.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar20.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar20.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem97, Me.ButtonItem98, Me.ButtonItem92, Me.ButtonItem96, Me.ButtonItem99, Me.ButtonItem100})
        Me.RibbonBar20.Name = "RibbonBar20"
        '
        'ButtonItem101
        '
        Me.ButtonItem101.Name = "ButtonItem101"
        Me.ButtonItem101.Text = "Retencoes Clientes"
        '
        'ButtonItem102
        '
        Me.ButtonItem102.Name = "ButtonItem102"
        Me.ButtonItem102.Text = "Retencoes Fornecedores"
        '
        'ButtonItem103
        '
        Me.ButtonItem103.Name = "ButtonItem103"
        Me.ButtonItem103.Text = "Top10clientes"
        '
        'ButtonItem104
        '
        Me.ButtonItem104.Name = "ButtonItem104"
        Me.ButtonItem104.Text = "Analiseclientes"
        '
        'ButtonItem105
        '
        Me.ButtonItem105.Name = "ButtonItem105"
        Me.ButtonItem105.Text = "Recapitulativo"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Listestorcamentos"
        '
        'ButtonItem78
        '
        Me.ButtonItem78.Name = "ButtonItem78"
        Me.ButtonItem78.Text = "Listagem Artigos"
        '
        'ButtonItem79
        '
        Me.ButtonItem79.Name = "ButtonItem79"
        Me.ButtonItem79.Text = "Actualiza Stock"
        '
        'ButtonItem80
        '
        Me.ButtonItem80.Name = "ButtonItem80"
        Me.ButtonItem80.Text = "Inventario"
        '
        'ButtonItem67
        '
        Me.ButtonItem67.Name = "ButtonItem67"
        Me.ButtonItem67.Text = "Intrastat"
        '
        'ButtonItem68
        '
        Me.ButtonItem68.Name = "ButtonItem68"
        Me.ButtonItem68.Text = "Vendasartigos"
        '
        'ButtonItem84
        '
        Me.ButtonItem84.Name = "ButtonItem84"
        Me.ButtonItem84.Text = "Vendas Por Cliente"
        '
        'RibbonBar21
        '
        Me.RibbonBar21.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar21.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar21.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem101, Me.ButtonItem102, Me.ButtonItem103, Me.ButtonItem104, Me.ButtonItem105, Me.ButtonItem8, Me.ButtonItem78, Me.ButtonItem79, Me.ButtonItem80, Me.ButtonItem67, Me.ButtonItem68, Me.ButtonItem84})
        Me.RibbonBar21.Name = "RibbonBar21"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Text = "Produtos"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "Categorias"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "Tabela Precos"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Text = "Grupos Clientes"
        '
        'ButtonItem26
        '
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.Text = "Tipos Rappel"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem19, Me.ButtonItem20, Me.ButtonItem21, Me.ButtonItem24, Me.ButtonItem26})
        Me.RibbonBar1.Name = "RibbonBar1"
        '
        'ButtonItem72
        '
        Me.ButtonItem72.Name = "ButtonItem72"
        Me.ButtonItem72.Text = "Contacorrente Clientesnew"
        '
        'ButtonItem73
        '
        Me.ButtonItem73.Name = "ButtonItem73"
        Me.ButtonItem73.Text = "Contacorrente Fornecedoresnew"
        '
        'RibbonBar13
        '
        Me.RibbonBar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar13.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem72, Me.ButtonItem73})
        Me.RibbonBar13.Name = "RibbonBar13"
        '
        'ButtonItem69
        '
        Me.ButtonItem69.Name = "ButtonItem69"
        Me.ButtonItem69.Text = "Controlo Deb Fornecedores"
        '
        'ButtonItem70
        '
        Me.ButtonItem70.Name = "ButtonItem70"
        Me.ButtonItem70.Text = "Mapageraldebitosfornecedores"
        '
        'ButtonItem71
        '
        Me.ButtonItem71.Name = "ButtonItem71"
        Me.ButtonItem71.Text = "Mapadebitosmensal For"
        '
        'RibbonBar12
        '
        Me.RibbonBar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar12.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem69, Me.ButtonItem70, Me.ButtonItem71})
        Me.RibbonBar12.Name = "RibbonBar12"
        '
        'ButtonItem74
        '
        Me.ButtonItem74.Name = "ButtonItem74"
        Me.ButtonItem74.Text = "Controlo Deb Clientes"
        '
        'ButtonItem75
        '
        Me.ButtonItem75.Name = "ButtonItem75"
        Me.ButtonItem75.Text = "Mapageraldebitos"
        '
        'ButtonItem76
        '
        Me.ButtonItem76.Name = "ButtonItem76"
        Me.ButtonItem76.Text = "Mapadebitosmensal"
        '
        'RibbonBar14
        '
        Me.RibbonBar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar14.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar14.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem74, Me.ButtonItem75, Me.ButtonItem76})
        Me.RibbonBar14.Name = "RibbonBar14"
        '
        'RibbonBar8
        '
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar8.Name = "RibbonBar8"
        '
        'RibbonBar11
        '
        Me.RibbonBar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar11.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar11.Name = "RibbonBar11"
        '
        'ButtonItem48
        '
        Me.ButtonItem48.Name = "ButtonItem48"
        Me.ButtonItem48.Text = "Resumo Compras"
        '
        'RibbonBar9
        '
        Me.RibbonBar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar9.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem48})
        Me.RibbonBar9.Name = "RibbonBar9"
        '
        'ButtonItem64
        '
        Me.ButtonItem64.Name = "ButtonItem64"
        Me.ButtonItem64.Text = "Resumo Vendas"
        '
        'ButtonItem65
        '
        Me.ButtonItem65.Name = "ButtonItem65"
        Me.ButtonItem65.Text = "Vendasporgrupoclientes"
        '
        'RibbonBar10
        '
        Me.RibbonBar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar10.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem64, Me.ButtonItem65})
        Me.RibbonBar10.Name = "RibbonBar10"
        '
        'ButtonItem62
        '
        Me.ButtonItem62.Name = "ButtonItem62"
        Me.ButtonItem62.Text = "Pagamentos Automaticos Fornecedoresnew"
        '
        'RibbonBar7
        '
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem62})
        Me.RibbonBar7.Name = "RibbonBar7"
        '
        'ButtonItem46
        '
        Me.ButtonItem46.Name = "ButtonItem46"
        Me.ButtonItem46.Text = "Encomendas"
        '
        'ButtonItem52
        '
        Me.ButtonItem52.Name = "ButtonItem52"
        Me.ButtonItem52.Text = "Faturas"
        '
        'ButtonItem53
        '
        Me.ButtonItem53.Name = "ButtonItem53"
        Me.ButtonItem53.Text = "Guias"
        '
        'ButtonItem54
        '
        Me.ButtonItem54.Name = "ButtonItem54"
        Me.ButtonItem54.Text = "Transporte"
        '
        'ButtonItem55
        '
        Me.ButtonItem55.Name = "ButtonItem55"
        Me.ButtonItem55.Text = "Remessa"
        '
        'ButtonItem56
        '
        Me.ButtonItem56.Name = "ButtonItem56"
        Me.ButtonItem56.Text = "Devolucao"
        '
        'ButtonItem57
        '
        Me.ButtonItem57.Name = "ButtonItem57"
        Me.ButtonItem57.Text = "Emprestimo"
        '
        'ButtonItem58
        '
        Me.ButtonItem58.Name = "ButtonItem58"
        Me.ButtonItem58.Text = "Notas Debito"
        '
        'ButtonItem59
        '
        Me.ButtonItem59.Name = "ButtonItem59"
        Me.ButtonItem59.Text = "Notas Credito"
        '
        'ButtonItem60
        '
        Me.ButtonItem60.Name = "ButtonItem60"
        Me.ButtonItem60.Text = "Nao Conformidade"
        '
        'ButtonItem61
        '
        Me.ButtonItem61.Name = "ButtonItem61"
        Me.ButtonItem61.Text = "Recibos For"
        '
        'RibbonBar6
        '
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem46, Me.ButtonItem52, Me.ButtonItem53, Me.ButtonItem54, Me.ButtonItem55, Me.ButtonItem56, Me.ButtonItem57, Me.ButtonItem58, Me.ButtonItem59, Me.ButtonItem60, Me.ButtonItem61})
        Me.RibbonBar6.Name = "RibbonBar6"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Filtra Optimizacao"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Lotes Ops"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Confirmatrabalhos"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Controlo Producao"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Lotes Tempera"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "Lotes Tempera Vw"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "Mapa Trabalhos"
        '
        'RibbonBar15
        '
        Me.RibbonBar15.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar15.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar15.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem6, Me.ButtonItem11, Me.ButtonItem7, Me.ButtonItem9, Me.ButtonItem5, Me.ButtonItem10, Me.ButtonItem12})
        Me.RibbonBar15.Name = "RibbonBar15"
        '
        'ButtonItem44
        '
        Me.ButtonItem44.Name = "ButtonItem44"
        Me.ButtonItem44.Text = "Pagamentos Automaticos Clientesnew"
        '
        'ButtonItem81
        '
        Me.ButtonItem81.Name = "ButtonItem81"
        Me.ButtonItem81.Text = "Nao Conforme"
        '
        'ButtonItem82
        '
        Me.ButtonItem82.Name = "ButtonItem82"
        Me.ButtonItem82.Text = "Ordens Producao Montagem"
        '
        'ButtonItem83
        '
        Me.ButtonItem83.Name = "ButtonItem83"
        Me.ButtonItem83.Text = "Obras"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem44, Me.ButtonItem81, Me.ButtonItem82, Me.ButtonItem83})
        Me.RibbonBar5.Name = "RibbonBar5"
        '
        'ButtonItem28
        '
        Me.ButtonItem28.Name = "ButtonItem28"
        Me.ButtonItem28.Text = "Orcamentos"
        '
        'ButtonItem29
        '
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem29.Text = "Ordens Producao"
        '
        'ButtonItem39
        '
        Me.ButtonItem39.Name = "ButtonItem39"
        Me.ButtonItem39.Text = "Automatica"
        '
        'ButtonItem40
        '
        Me.ButtonItem40.Name = "ButtonItem40"
        Me.ButtonItem40.Text = "Manual"
        '
        'ButtonItem30
        '
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem30.Text = "Faturas"
        '
        'ButtonItem31
        '
        Me.ButtonItem31.Name = "ButtonItem31"
        Me.ButtonItem31.Text = "Guias"
        '
        'ButtonItem35
        '
        Me.ButtonItem35.Name = "ButtonItem35"
        Me.ButtonItem35.Text = "Transporte"
        '
        'ButtonItem36
        '
        Me.ButtonItem36.Name = "ButtonItem36"
        Me.ButtonItem36.Text = "Remessa"
        '
        'ButtonItem37
        '
        Me.ButtonItem37.Name = "ButtonItem37"
        Me.ButtonItem37.Text = "Devolucao"
        '
        'ButtonItem32
        '
        Me.ButtonItem32.Name = "ButtonItem32"
        Me.ButtonItem32.Text = "Notas Debito"
        '
        'ButtonItem33
        '
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.Text = "Notas Credito"
        '
        'ButtonItem34
        '
        Me.ButtonItem34.Name = "ButtonItem34"
        Me.ButtonItem34.Text = "Faturas Simplificadas"
        '
        'BtnFacturasRecibo
        '
        Me.BtnFacturasRecibo.Name = "BtnFacturasRecibo"
        Me.BtnFacturasRecibo.Text = "BtnFacturasRecibo"
        '
        'RibbonBar4
        '
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem28, Me.ButtonItem29, Me.ButtonItem39, Me.ButtonItem40, Me.ButtonItem30, Me.ButtonItem31, Me.ButtonItem35, Me.ButtonItem36, Me.ButtonItem37, Me.ButtonItem32, Me.ButtonItem33, Me.ButtonItem34, Me.BtnFacturasRecibo})
        Me.RibbonBar4.Name = "RibbonBar4"
        '
        'ButtonItem27
        '
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.Text = "Fornecedores"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem27})
        Me.RibbonBar3.Name = "RibbonBar3"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "Clientes"
        '
        'ButtonItem51
        '
        Me.ButtonItem51.Name = "ButtonItem51"
        Me.ButtonItem51.Text = "Recapitulativofor"
        '
        'ButtonItem50
        '
        Me.ButtonItem50.Name = "ButtonItem50"
        Me.ButtonItem50.Text = "Controlo Linhas"
        '
        'ButtonItem47
        '
        Me.ButtonItem47.Name = "ButtonItem47"
        Me.ButtonItem47.Text = "Talaodeposito"
        '
        'ButtonItem106
        '
        Me.ButtonItem106.Name = "ButtonItem106"
        Me.ButtonItem106.Text = "Letras For"
        '
        'ButtonItem66
        '
        Me.ButtonItem66.Name = "ButtonItem66"
        Me.ButtonItem66.Text = "Letras"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem23, Me.ButtonItem51, Me.ButtonItem50, Me.ButtonItem47, Me.ButtonItem106, Me.ButtonItem66})
        Me.RibbonBar2.Name = "RibbonBar2"
        '
        'ButtonItem108
        '
        Me.ButtonItem108.Name = "ButtonItem108"
        Me.ButtonItem108.Text = "Centroscustos"
        '
        'ButtonItem95
        '
        Me.ButtonItem95.Name = "ButtonItem95"
        Me.ButtonItem95.Text = "Comprasartigos"
        '
        'ButtonItem49
        '
        Me.ButtonItem49.Name = "ButtonItem49"
        Me.ButtonItem49.Text = "Mapascentroscustos"
        '
        'ButtonItem86
        '
        Me.ButtonItem86.Name = "ButtonItem86"
        Me.ButtonItem86.Text = "Pelvalix"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "Produtos"
        '
        'ButtonItem107
        '
        Me.ButtonItem107.Name = "ButtonItem107"
        Me.ButtonItem107.Text = "Draw Perfil"
        '
        'BtnAuditarDocs
        '
        Me.BtnAuditarDocs.Name = "BtnAuditarDocs"
        Me.BtnAuditarDocs.Text = "Frmauditardocs"
        '
        'BtnDatabaseVerify
        '
        Me.BtnDatabaseVerify.Name = "BtnDatabaseVerify"
        Me.BtnDatabaseVerify.Text = "Frmverifydatabase"
        '
        'BtnCompositeWork
        '
        Me.BtnCompositeWork.Name = "BtnCompositeWork"
        Me.BtnCompositeWork.Text = "Frmcompositework"
        '
        'BtnDownPayments
        '
        Me.BtnDownPayments.Name = "BtnDownPayments"
        Me.BtnDownPayments.Text = "Frmdownpayments"
        '
        'BtnCompositeProduct
        '
        Me.BtnCompositeProduct.Name = "BtnCompositeProduct"
        Me.BtnCompositeProduct.Text = "Frmgroupedproduct"
        '
        'BtnCapacity
        '
        Me.BtnCapacity.Name = "BtnCapacity"
        Me.BtnCapacity.Text = "Frmcapacity"
        '
        'RibbonBar19
        '
        Me.RibbonBar19.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar19.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RibbonBar19.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonItem108, Me.ButtonItem95, Me.ButtonItem49, Me.ButtonItem86, Me.ButtonItem13, Me.ButtonItem107, Me.BtnAuditarDocs, Me.BtnDatabaseVerify, Me.BtnCompositeWork, Me.BtnDownPayments, Me.BtnCompositeProduct, Me.BtnCapacity})
        Me.RibbonBar19.Name = "RibbonBar19"
        '
        'BtnProductManagement
        '
        Me.BtnProductManagement.Name = "BtnProductManagement"
        Me.BtnProductManagement.Text = "Checkingaccountproduct"
        '
        'BtnItemStock
        '
        Me.BtnItemStock.Name = "BtnItemStock"
        Me.BtnItemStock.Text = "Stock"
        '
        'BtnStockZero
        '
        Me.BtnStockZero.Name = "BtnStockZero"
        Me.BtnStockZero.Text = "Stockzero"
        '
        'BtnStockManual
        '
        Me.BtnStockManual.Name = "BtnStockManual"
        Me.BtnStockManual.Text = "Stockmanual"
        '
        'BarProductManagement
        '
        Me.BarProductManagement.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarProductManagement.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarProductManagement.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnProductManagement, Me.BtnItemStock, Me.BtnStockZero, Me.BtnStockManual})
        Me.BarProductManagement.Name = "BarProductManagement"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar19)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Visible = True
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Visible = False
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar6)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Visible = False
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar10)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar9)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar21)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Visible = False
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar14)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar12)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar13)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar20)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar18)
        Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Visible = False
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar15)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Visible = False
        '
        'RibbonPanel7
        '
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar11)
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar17)
        Me.RibbonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel7.Name = "RibbonPanel7"
        Me.RibbonPanel7.Visible = False
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.Controls.Add(Me.RibbonBar16)
        Me.RibbonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel8.Name = "RibbonPanel8"
        Me.RibbonPanel8.Visible = False
        '
        'RibbonPanel9
        '
        Me.RibbonPanel9.Controls.Add(Me.BarProductManagement)
        Me.RibbonPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel9.Name = "RibbonPanel9"
        Me.RibbonPanel9.Visible = False
        '
        'ButtonX4
        '
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX4.Text = "Cavaletes"
        '
        'ButtonX3
        '
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX3.Text = "Armazens"
        '
        'ButtonX2
        '
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX2.Text = "Departamentos"
        '
        'ButtonX5
        '
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX5.Text = "Vendedores"
        '
        'ButtonX24
        '
        Me.ButtonX24.Name = "ButtonX24"
        Me.ButtonX24.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX24.Text = "Infoempresa"
        '
        'ButtonX25
        '
        Me.ButtonX25.Name = "ButtonX25"
        Me.ButtonX25.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX25.Text = "Obras"
        '
        'ButtonX26
        '
        Me.ButtonX26.Name = "ButtonX26"
        Me.ButtonX26.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX26.Text = "Linhas Maquinas"
        '
        'ButtonX27
        '
        Me.ButtonX27.Name = "ButtonX27"
        Me.ButtonX27.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX27.Text = "Maquinas"
        '
        'ButtonX28
        '
        Me.ButtonX28.Name = "ButtonX28"
        Me.ButtonX28.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX28.Text = "Fabricantes Maquinas"
        '
        'SuperTabControlPanel1
        '
        Dim FlowSuperTabControlPanel1 As New System.Windows.Forms.FlowLayoutPanel()
        FlowSuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX4)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX3)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX2)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX5)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX24)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX25)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX26)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX27)
        FlowSuperTabControlPanel1.Controls.Add(Me.ButtonX28)
        Me.SuperTabControlPanel1.Controls.Add(FlowSuperTabControlPanel1)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Text = "Empresa"
        '
        'ButtonX11
        '
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX11.Text = "Modos Calculo"
        '
        'ButtonX12
        '
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX12.Text = "Umedida"
        '
        'ButtonX14
        '
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX14.Text = "Zonas"
        '
        'ButtonX15
        '
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX15.Text = "Viaturas"
        '
        'ButtonX6
        '
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX6.Text = "Cond Pagamento"
        '
        'ButtonX7
        '
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX7.Text = "Tipos Descontos"
        '
        'ButtonX8
        '
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX8.Text = "Tipos Iva"
        '
        'ButtonX9
        '
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX9.Text = "Tipos Moeda"
        '
        'ButtonX10
        '
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX10.Text = "Paises"
        '
        'ButtonX1
        '
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX1.Text = "Cores"
        '
        'ButtonX30
        '
        Me.ButtonX30.Name = "ButtonX30"
        Me.ButtonX30.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX30.Text = "Agrdimensionais"
        '
        'ButtonX31
        '
        Me.ButtonX31.Name = "ButtonX31"
        Me.ButtonX31.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX31.Text = "Agrformas"
        '
        'ButtonX29
        '
        Me.ButtonX29.Name = "ButtonX29"
        Me.ButtonX29.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX29.Text = "Tipos Transformacoes"
        '
        'ButtonX33
        '
        Me.ButtonX33.Name = "ButtonX33"
        Me.ButtonX33.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX33.Text = "Grupostrabalho"
        '
        'ButtonX21
        '
        Me.ButtonX21.Name = "ButtonX21"
        Me.ButtonX21.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX21.Text = "Bancos"
        '
        'ButtonX32
        '
        Me.ButtonX32.Name = "ButtonX32"
        Me.ButtonX32.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX32.Text = "Tipos De Clientes"
        '
        'SuperTabControlPanel2
        '
        Dim FlowSuperTabControlPanel2 As New System.Windows.Forms.FlowLayoutPanel()
        FlowSuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX11)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX12)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX14)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX15)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX6)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX7)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX8)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX9)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX10)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX1)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX30)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX31)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX29)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX33)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX21)
        FlowSuperTabControlPanel2.Controls.Add(Me.ButtonX32)
        Me.SuperTabControlPanel2.Controls.Add(FlowSuperTabControlPanel2)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Text = "Tabelas Auxiliares"
        '
        'ButtonX13
        '
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX13.Text = "Alt Login"
        '
        'ButtonX16
        '
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX16.Text = "Utilizadores"
        '
        'ButtonX23
        '
        Me.ButtonX23.Name = "ButtonX23"
        Me.ButtonX23.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX23.Text = "Italiano"
        '
        'ButtonX17
        '
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX17.Text = "Espanhol"
        '
        'ButtonX18
        '
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX18.Text = "Frances"
        '
        'ButtonX19
        '
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX19.Text = "Ingles"
        '
        'ButtonX20
        '
        Me.ButtonX20.Name = "ButtonX20"
        Me.ButtonX20.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX20.Text = "Portugues"
        '
        'SuperTabControlPanel3
        '
        Dim FlowSuperTabControlPanel3 As New System.Windows.Forms.FlowLayoutPanel()
        FlowSuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        FlowSuperTabControlPanel3.Controls.Add(Me.ButtonX13)
        FlowSuperTabControlPanel3.Controls.Add(Me.ButtonX16)
        FlowSuperTabControlPanel3.Controls.Add(Me.ButtonX23)
        FlowSuperTabControlPanel3.Controls.Add(Me.ButtonX17)
        FlowSuperTabControlPanel3.Controls.Add(Me.ButtonX18)
        FlowSuperTabControlPanel3.Controls.Add(Me.ButtonX19)
        FlowSuperTabControlPanel3.Controls.Add(Me.ButtonX20)
        Me.SuperTabControlPanel3.Controls.Add(FlowSuperTabControlPanel3)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Text = "Utilizadores e Idioma"
        '
        'ButtonX22
        '
        Me.ButtonX22.Name = "ButtonX22"
        Me.ButtonX22.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX22.Text = "Exporta Infologianew"
        '
        'ButtonX35
        '
        Me.ButtonX35.Name = "ButtonX35"
        Me.ButtonX35.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX35.Text = "Frmsaft10401"
        '
        'ButtonX36
        '
        Me.ButtonX36.Name = "ButtonX36"
        Me.ButtonX36.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX36.Text = "Copia Seguranca"
        '
        'ButtonX34
        '
        Me.ButtonX34.Name = "ButtonX34"
        Me.ButtonX34.Size = New System.Drawing.Size(180, 28)
        Me.ButtonX34.Text = "Comunicastocks"
        '
        'SuperTabControlPanel4
        '
        Dim FlowSuperTabControlPanel4 As New System.Windows.Forms.FlowLayoutPanel()
        FlowSuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        FlowSuperTabControlPanel4.Controls.Add(Me.ButtonX22)
        FlowSuperTabControlPanel4.Controls.Add(Me.ButtonX35)
        FlowSuperTabControlPanel4.Controls.Add(Me.ButtonX36)
        FlowSuperTabControlPanel4.Controls.Add(Me.ButtonX34)
        Me.SuperTabControlPanel4.Controls.Add(FlowSuperTabControlPanel4)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Text = "Importar / Exportar"
        '
        'SuperTabControlPanel5
        '
        Dim FlowSuperTabControlPanel5 As New System.Windows.Forms.FlowLayoutPanel()
        FlowSuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Controls.Add(FlowSuperTabControlPanel5)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Text = "Outros"
        '
        'SuperTabControlPanel6
        '
        Dim FlowSuperTabControlPanel6 As New System.Windows.Forms.FlowLayoutPanel()
        FlowSuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox2)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label2)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox1)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label1)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox16)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox15)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label16)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label15)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox20)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label20)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox19)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label19)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox18)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox8)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label18)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label8)
        FlowSuperTabControlPanel6.Controls.Add(Me.PictureBox3)
        FlowSuperTabControlPanel6.Controls.Add(Me.Label3)
        FlowSuperTabControlPanel6.Controls.Add(Me.GroupPanel1)
        FlowSuperTabControlPanel6.Controls.Add(Me.GroupPanel2)
        FlowSuperTabControlPanel6.Controls.Add(Me.GroupPanel3)
        Me.SuperTabControlPanel6.Controls.Add(FlowSuperTabControlPanel6)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Text = "Informação"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Empresa"
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Tabelas Auxiliares"
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "Utilizadores e Idioma"
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "Importar / Exportar"
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "Outros"
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5})
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.Visible = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel6)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel7)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel8)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel9)
        Me.RibbonControl1.Controls.Add(Me.SuperTabControl1)
        Me.RibbonControl1.Controls.Add(TabStrip)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Expanded = True
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(1200, 160)
        '
        'StatusStrip1
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.PBarRestart.Name = "PBarRestart"
        Me.LabelItem2.Name = "LabelItem2"
        Me.lblUser.Name = "lblUser"
        Me.LabelItem4.Name = "LabelItem4"
        Me.lbluserLevel.Name = "lbluserLevel"
        Me.LabelItem6.Name = "LabelItem6"
        Me.stsBDados.Name = "stsBDados"
        Me.lblBuild.Name = "lblBuild"
        Me.lblBuild.Text = "build: 15.12.2026-00.00"
        Me.LabelItem1.Name = "LabelItem1"
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.Clock.Name = "Clock"
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.User_Level.Name = "User_Level"
        Me.LblDeviceID.Name = "LblDeviceID"
        Me.lblUserRole.Name = "lblUserRole"
        Me.lblSeller.Name = "lblSeller"
        Me.lblClientsGroup.Name = "lblClientsGroup"
        StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.PBarRestart, Me.LabelItem2, Me.lblUser, Me.LabelItem4, Me.lbluserLevel, Me.LabelItem6, Me.stsBDados, Me.lblBuild, Me.LabelItem1, Me.ToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.Clock, Me.ToolStripStatusLabel3, Me.User_Level, Me.LblDeviceID, Me.lblUserRole, Me.lblSeller, Me.lblClientsGroup})
        StatusStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'Timers
        '
        Me.Timer_Restart.Interval = 1000
        '
        'Data
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataset"
        Me.ON_USERS2BindingSource.DataMember = "ON_USERS2"
        Me.ON_USERS2BindingSource.DataSource = Me.BrirobexDataSet
        Me.ON_USERS2TableAdapter.ClearBeforeFill = True
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Controls.Add(StatusStrip1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = TabStrip
        Me.Name = "Principal"
        Me.Text = "BrirobexGlass"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.RibbonControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' A tab (or the application button) shows its page of the ribbon and hides the others.
        AddHandler Me.Office2007StartButton2.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem1.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem2.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem3.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem4.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem5.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem6.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem7.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.RibbonTabItem8.Click, AddressOf Me.RibbonTab_Click
        AddHandler Me.TabProductManagement.Click, AddressOf Me.RibbonTab_Click
    End Sub

    ''' <summary>
    ''' Shows the clicked item's Tag page among the RibbonPanels and SuperTabControl1 and hides the
    ''' rest; a Tag that is not a Control changes nothing.
    ''' </summary>
    Private Sub RibbonTab_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pagina As System.Windows.Forms.Control = TryCast(CType(sender, System.Windows.Forms.ToolStripItem).Tag, System.Windows.Forms.Control)
        If pagina Is Nothing Then Exit Sub
        For Each c As System.Windows.Forms.Control In Me.RibbonControl1.Controls
            ' TabStrip is skipped, so it stays visible; e.g. RibbonTabItem3 shows only
            ' RibbonPanel3.
            If TypeOf c Is DevComponents.DotNetBar.RibbonPanel OrElse c Is Me.SuperTabControl1 Then c.Visible = c Is pagina
        Next
    End Sub

End Class
