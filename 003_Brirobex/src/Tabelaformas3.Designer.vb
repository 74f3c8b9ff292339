Partial Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Label46 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tabelaformas3))
        Dim Label43 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label38 As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label53 As System.Windows.Forms.Label
        Dim Label54 As System.Windows.Forms.Label
        Dim Label55 As System.Windows.Forms.Label
        Dim Label56 As System.Windows.Forms.Label
        Dim Label57 As System.Windows.Forms.Label
        Dim Label58 As System.Windows.Forms.Label
        Dim Label60 As System.Windows.Forms.Label
        Dim Label61 As System.Windows.Forms.Label
        Dim Label59 As System.Windows.Forms.Label
        Dim Label62 As System.Windows.Forms.Label
        Dim Label63 As System.Windows.Forms.Label
        Dim Label64 As System.Windows.Forms.Label
        Dim Label65 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label68 As System.Windows.Forms.Label
        Dim Label66 As System.Windows.Forms.Label
        Dim Label69 As System.Windows.Forms.Label
        Dim Label70 As System.Windows.Forms.Label
        Dim Label71 As System.Windows.Forms.Label
        Dim Label72 As System.Windows.Forms.Label
        Dim Label73 As System.Windows.Forms.Label
        Dim Label74 As System.Windows.Forms.Label
        Dim Label75 As System.Windows.Forms.Label
        Dim Label76 As System.Windows.Forms.Label
        Dim Label77 As System.Windows.Forms.Label
        Dim Label78 As System.Windows.Forms.Label
        Dim Label79 As System.Windows.Forms.Label
        Dim Label80 As System.Windows.Forms.Label
        Dim Label81 As System.Windows.Forms.Label
        Dim Label84 As System.Windows.Forms.Label
        Dim Label85 As System.Windows.Forms.Label
        Dim Label82 As System.Windows.Forms.Label
        Dim Label83 As System.Windows.Forms.Label
        Dim Label86 As System.Windows.Forms.Label
        Dim Label87 As System.Windows.Forms.Label
        Dim Label88 As System.Windows.Forms.Label
        Dim Label89 As System.Windows.Forms.Label
        Dim Label98 As System.Windows.Forms.Label
        Dim Label99 As System.Windows.Forms.Label
        Dim DiametroLabel As System.Windows.Forms.Label
        Dim Label94 As System.Windows.Forms.Label
        Dim Label95 As System.Windows.Forms.Label
        Dim Label96 As System.Windows.Forms.Label
        Dim Label97 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataRepeater1 = New Microsoft.VisualBasic.PowerPacks.DataRepeater
        Me.MOLDESLNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataset = New Brirobex.BrirobexDataset
        Me.Codigo_AutoTextBox = New System.Windows.Forms.TextBox
        Me.DescricaoLabel1 = New System.Windows.Forms.Label
        Me.PnMolde = New System.Windows.Forms.Panel
        Me.SUB_MOLDESDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SUB_MOLDESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LblDesc_Molde = New System.Windows.Forms.Label
        Me.LblMolde = New System.Windows.Forms.Label
        Me.TxtLargura = New System.Windows.Forms.TextBox
        Me.TxtAltura = New System.Windows.Forms.TextBox
        Me.PnDesign = New System.Windows.Forms.Panel
        Me.TxtBot = New System.Windows.Forms.TextBox
        Me.TxtDir = New System.Windows.Forms.TextBox
        Me.TxtEsq = New System.Windows.Forms.TextBox
        Me.TxtTop = New System.Windows.Forms.TextBox
        Me.PnDados_Mold = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.M2_Raio = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.M3_Diametro = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.M4_Raio = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.M5_Base = New System.Windows.Forms.TextBox
        Me.M5_Altura = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.M6_Base = New System.Windows.Forms.TextBox
        Me.M6_Altura = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.M7_Base = New System.Windows.Forms.TextBox
        Me.M7_AlturaEsq = New System.Windows.Forms.TextBox
        Me.M7_AlturaDir = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.M8_Base = New System.Windows.Forms.TextBox
        Me.M8_AlturaEsq = New System.Windows.Forms.TextBox
        Me.M8_AlturaDir = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.M9_Base = New System.Windows.Forms.TextBox
        Me.M9_Altura = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.M10_Base = New System.Windows.Forms.TextBox
        Me.M10_Altura = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.M11_Base = New System.Windows.Forms.TextBox
        Me.M11_Raio = New System.Windows.Forms.TextBox
        Me.M11_Altura = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.M12_Base = New System.Windows.Forms.TextBox
        Me.M12_Raio = New System.Windows.Forms.TextBox
        Me.M12_Altura = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.M13_Altura = New System.Windows.Forms.TextBox
        Me.M13_Raio = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.M14_Raio = New System.Windows.Forms.TextBox
        Me.M14_Altura = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.M15_Altura = New System.Windows.Forms.TextBox
        Me.M15_Base = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.M16_Altura = New System.Windows.Forms.TextBox
        Me.M16_Base = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.M17_Altura2 = New System.Windows.Forms.TextBox
        Me.M17_Altura1 = New System.Windows.Forms.TextBox
        Me.M17_Base = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.M18_Altura2 = New System.Windows.Forms.TextBox
        Me.M18_Altura1 = New System.Windows.Forms.TextBox
        Me.M18_Raio = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.M19_Altura = New System.Windows.Forms.TextBox
        Me.M19_LargInf = New System.Windows.Forms.TextBox
        Me.M19_LargSup = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.M20_Med_Entrada = New System.Windows.Forms.TextBox
        Me.M20_Base = New System.Windows.Forms.TextBox
        Me.M20_AngEnt = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.M21_Altura2 = New System.Windows.Forms.TextBox
        Me.M21_Altura1 = New System.Windows.Forms.TextBox
        Me.M21_Flecha = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.M22_Altura = New System.Windows.Forms.TextBox
        Me.M22_LargSup = New System.Windows.Forms.TextBox
        Me.M22_LargInf = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.M25_LargInf = New System.Windows.Forms.TextBox
        Me.M25_LargSup = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.M26_LargSup = New System.Windows.Forms.TextBox
        Me.M26_LargInf = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.M27_LargDir = New System.Windows.Forms.TextBox
        Me.M27_LargEsq = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.M28_LargDir = New System.Windows.Forms.TextBox
        Me.M28_LargEsq = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.M1_Diametro = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MOLDES_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.MOLDES_LNTableAdapter
        Me.ItemTemplate = New Microsoft.VisualBasic.PowerPacks.DataRepeaterItem
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
        Me.PnParametrico_Medidas = New System.Windows.Forms.Panel
        Me.DGSMoldes = New System.Windows.Forms.DataGridView
        Me.BtnCancelarSM = New System.Windows.Forms.Button
        Me.btnGravar = New System.Windows.Forms.Button
        Me.Txt_X = New System.Windows.Forms.TextBox
        Me.Txt_Y = New System.Windows.Forms.TextBox
        Me.TxtDiametro = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.PnParametrico_Tipo = New System.Windows.Forms.Panel
        Me.SUB_MOLDESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.SUB_MOLDESTableAdapter
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.M29_Raio = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Txt_X2 = New System.Windows.Forms.TextBox
        Me.Txt_Y2 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.CodForma = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Descricao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrdX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrdY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrdX2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrdY2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CDiametro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Parametrico_2 = New System.Windows.Forms.PictureBox
        Me.Parametrico_1 = New System.Windows.Forms.PictureBox
        Me.Parametrico_0 = New System.Windows.Forms.PictureBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ImagemPictureBox = New System.Windows.Forms.PictureBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Label46 = New System.Windows.Forms.Label
        Label43 = New System.Windows.Forms.Label
        Label44 = New System.Windows.Forms.Label
        Label45 = New System.Windows.Forms.Label
        Label29 = New System.Windows.Forms.Label
        Label32 = New System.Windows.Forms.Label
        Label31 = New System.Windows.Forms.Label
        Label30 = New System.Windows.Forms.Label
        Label33 = New System.Windows.Forms.Label
        Label34 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label35 = New System.Windows.Forms.Label
        Label36 = New System.Windows.Forms.Label
        Label39 = New System.Windows.Forms.Label
        Label37 = New System.Windows.Forms.Label
        Label38 = New System.Windows.Forms.Label
        Label42 = New System.Windows.Forms.Label
        Label40 = New System.Windows.Forms.Label
        Label41 = New System.Windows.Forms.Label
        Label47 = New System.Windows.Forms.Label
        Label48 = New System.Windows.Forms.Label
        Label49 = New System.Windows.Forms.Label
        Label50 = New System.Windows.Forms.Label
        Label51 = New System.Windows.Forms.Label
        Label52 = New System.Windows.Forms.Label
        Label53 = New System.Windows.Forms.Label
        Label54 = New System.Windows.Forms.Label
        Label55 = New System.Windows.Forms.Label
        Label56 = New System.Windows.Forms.Label
        Label57 = New System.Windows.Forms.Label
        Label58 = New System.Windows.Forms.Label
        Label60 = New System.Windows.Forms.Label
        Label61 = New System.Windows.Forms.Label
        Label59 = New System.Windows.Forms.Label
        Label62 = New System.Windows.Forms.Label
        Label63 = New System.Windows.Forms.Label
        Label64 = New System.Windows.Forms.Label
        Label65 = New System.Windows.Forms.Label
        Label67 = New System.Windows.Forms.Label
        Label68 = New System.Windows.Forms.Label
        Label66 = New System.Windows.Forms.Label
        Label69 = New System.Windows.Forms.Label
        Label70 = New System.Windows.Forms.Label
        Label71 = New System.Windows.Forms.Label
        Label72 = New System.Windows.Forms.Label
        Label73 = New System.Windows.Forms.Label
        Label74 = New System.Windows.Forms.Label
        Label75 = New System.Windows.Forms.Label
        Label76 = New System.Windows.Forms.Label
        Label77 = New System.Windows.Forms.Label
        Label78 = New System.Windows.Forms.Label
        Label79 = New System.Windows.Forms.Label
        Label80 = New System.Windows.Forms.Label
        Label81 = New System.Windows.Forms.Label
        Label84 = New System.Windows.Forms.Label
        Label85 = New System.Windows.Forms.Label
        Label82 = New System.Windows.Forms.Label
        Label83 = New System.Windows.Forms.Label
        Label86 = New System.Windows.Forms.Label
        Label87 = New System.Windows.Forms.Label
        Label88 = New System.Windows.Forms.Label
        Label89 = New System.Windows.Forms.Label
        Label98 = New System.Windows.Forms.Label
        Label99 = New System.Windows.Forms.Label
        DiametroLabel = New System.Windows.Forms.Label
        Label94 = New System.Windows.Forms.Label
        Label95 = New System.Windows.Forms.Label
        Label96 = New System.Windows.Forms.Label
        Label97 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        Me.DataRepeater1.ItemTemplate.SuspendLayout()
        Me.DataRepeater1.SuspendLayout()
        CType(Me.MOLDESLNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnMolde.SuspendLayout()
        CType(Me.SUB_MOLDESDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SUB_MOLDESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnDesign.SuspendLayout()
        Me.PnDados_Mold.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnParametrico_Medidas.SuspendLayout()
        CType(Me.DGSMoldes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnParametrico_Tipo.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel29.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Parametrico_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Parametrico_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Parametrico_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagemPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label46
        resources.ApplyResources(Label46, "Label46")
        Label46.BackColor = System.Drawing.Color.Transparent
        Label46.Name = "Label46"
        'DataRepeater1
        Me.DataRepeater1.AllowUserToAddItems = False
        Me.DataRepeater1.AllowUserToDeleteItems = False
        Me.DataRepeater1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataRepeater1.DataSource = Me.MOLDESLNBindingSource
        'DataRepeater1.ItemTemplate
        Me.DataRepeater1.ItemTemplate.Controls.Add(Me.Codigo_AutoTextBox)
        Me.DataRepeater1.ItemTemplate.Controls.Add(Me.ImagemPictureBox)
        Me.DataRepeater1.ItemTemplate.Controls.Add(Me.DescricaoLabel1)
        resources.ApplyResources(Me.DataRepeater1.ItemTemplate, "DataRepeater1.ItemTemplate")
        resources.ApplyResources(Me.DataRepeater1, "DataRepeater1")
        Me.DataRepeater1.Name = "DataRepeater1"
        'MOLDESLNBindingSource
        Me.MOLDESLNBindingSource.DataMember = "MOLDES_LN"
        Me.MOLDESLNBindingSource.DataSource = Me.BrirobexDataset
        'BrirobexDataset
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'Codigo_AutoTextBox
        Me.Codigo_AutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MOLDESLNBindingSource, "Codigo_Auto", True))
        resources.ApplyResources(Me.Codigo_AutoTextBox, "Codigo_AutoTextBox")
        Me.Codigo_AutoTextBox.Name = "Codigo_AutoTextBox"
        'DescricaoLabel1
        Me.DescricaoLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MOLDESLNBindingSource, "Descricao", True))
        resources.ApplyResources(Me.DescricaoLabel1, "DescricaoLabel1")
        Me.DescricaoLabel1.Name = "DescricaoLabel1"
        'Label43
        resources.ApplyResources(Label43, "Label43")
        Label43.BackColor = System.Drawing.Color.Transparent
        Label43.Name = "Label43"
        'Label44
        resources.ApplyResources(Label44, "Label44")
        Label44.BackColor = System.Drawing.Color.Transparent
        Label44.Name = "Label44"
        'Label45
        resources.ApplyResources(Label45, "Label45")
        Label45.BackColor = System.Drawing.Color.Transparent
        Label45.Name = "Label45"
        'Label29
        resources.ApplyResources(Label29, "Label29")
        Label29.BackColor = System.Drawing.Color.Transparent
        Label29.Name = "Label29"
        'Label32
        resources.ApplyResources(Label32, "Label32")
        Label32.BackColor = System.Drawing.Color.Transparent
        Label32.Name = "Label32"
        'Label31
        resources.ApplyResources(Label31, "Label31")
        Label31.BackColor = System.Drawing.Color.Transparent
        Label31.Name = "Label31"
        'Label30
        resources.ApplyResources(Label30, "Label30")
        Label30.BackColor = System.Drawing.Color.Transparent
        Label30.Name = "Label30"
        'Label33
        resources.ApplyResources(Label33, "Label33")
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.Name = "Label33"
        'Label34
        resources.ApplyResources(Label34, "Label34")
        Label34.BackColor = System.Drawing.Color.Transparent
        Label34.Name = "Label34"
        'Label21
        resources.ApplyResources(Label21, "Label21")
        Label21.BackColor = System.Drawing.Color.Transparent
        Label21.Name = "Label21"
        'Label35
        resources.ApplyResources(Label35, "Label35")
        Label35.BackColor = System.Drawing.Color.Transparent
        Label35.Name = "Label35"
        'Label36
        resources.ApplyResources(Label36, "Label36")
        Label36.BackColor = System.Drawing.Color.Transparent
        Label36.Name = "Label36"
        'Label39
        resources.ApplyResources(Label39, "Label39")
        Label39.BackColor = System.Drawing.Color.Transparent
        Label39.Name = "Label39"
        'Label37
        resources.ApplyResources(Label37, "Label37")
        Label37.BackColor = System.Drawing.Color.Transparent
        Label37.Name = "Label37"
        'Label38
        resources.ApplyResources(Label38, "Label38")
        Label38.BackColor = System.Drawing.Color.Transparent
        Label38.Name = "Label38"
        'Label42
        resources.ApplyResources(Label42, "Label42")
        Label42.BackColor = System.Drawing.Color.Transparent
        Label42.Name = "Label42"
        'Label40
        resources.ApplyResources(Label40, "Label40")
        Label40.BackColor = System.Drawing.Color.Transparent
        Label40.Name = "Label40"
        'Label41
        resources.ApplyResources(Label41, "Label41")
        Label41.BackColor = System.Drawing.Color.Transparent
        Label41.Name = "Label41"
        'Label47
        resources.ApplyResources(Label47, "Label47")
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Name = "Label47"
        'Label48
        resources.ApplyResources(Label48, "Label48")
        Label48.BackColor = System.Drawing.Color.Transparent
        Label48.Name = "Label48"
        'Label49
        resources.ApplyResources(Label49, "Label49")
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Name = "Label49"
        'Label50
        resources.ApplyResources(Label50, "Label50")
        Label50.BackColor = System.Drawing.Color.Transparent
        Label50.Name = "Label50"
        'Label51
        resources.ApplyResources(Label51, "Label51")
        Label51.BackColor = System.Drawing.Color.Transparent
        Label51.Name = "Label51"
        'Label52
        resources.ApplyResources(Label52, "Label52")
        Label52.BackColor = System.Drawing.Color.Transparent
        Label52.Name = "Label52"
        'Label53
        resources.ApplyResources(Label53, "Label53")
        Label53.BackColor = System.Drawing.Color.Transparent
        Label53.Name = "Label53"
        'Label54
        resources.ApplyResources(Label54, "Label54")
        Label54.BackColor = System.Drawing.Color.Transparent
        Label54.Name = "Label54"
        'Label55
        resources.ApplyResources(Label55, "Label55")
        Label55.BackColor = System.Drawing.Color.Transparent
        Label55.Name = "Label55"
        'Label56
        resources.ApplyResources(Label56, "Label56")
        Label56.BackColor = System.Drawing.Color.Transparent
        Label56.Name = "Label56"
        'Label57
        resources.ApplyResources(Label57, "Label57")
        Label57.BackColor = System.Drawing.Color.Transparent
        Label57.Name = "Label57"
        'Label58
        resources.ApplyResources(Label58, "Label58")
        Label58.BackColor = System.Drawing.Color.Transparent
        Label58.Name = "Label58"
        'Label60
        resources.ApplyResources(Label60, "Label60")
        Label60.BackColor = System.Drawing.Color.Transparent
        Label60.Name = "Label60"
        'Label61
        resources.ApplyResources(Label61, "Label61")
        Label61.BackColor = System.Drawing.Color.Transparent
        Label61.Name = "Label61"
        'Label59
        resources.ApplyResources(Label59, "Label59")
        Label59.BackColor = System.Drawing.Color.Transparent
        Label59.Name = "Label59"
        'Label62
        resources.ApplyResources(Label62, "Label62")
        Label62.BackColor = System.Drawing.Color.Transparent
        Label62.Name = "Label62"
        'Label63
        resources.ApplyResources(Label63, "Label63")
        Label63.BackColor = System.Drawing.Color.Transparent
        Label63.Name = "Label63"
        'Label64
        resources.ApplyResources(Label64, "Label64")
        Label64.BackColor = System.Drawing.Color.Transparent
        Label64.Name = "Label64"
        'Label65
        resources.ApplyResources(Label65, "Label65")
        Label65.BackColor = System.Drawing.Color.Transparent
        Label65.Name = "Label65"
        'Label67
        resources.ApplyResources(Label67, "Label67")
        Label67.BackColor = System.Drawing.Color.Transparent
        Label67.Name = "Label67"
        'Label68
        resources.ApplyResources(Label68, "Label68")
        Label68.BackColor = System.Drawing.Color.Transparent
        Label68.Name = "Label68"
        'Label66
        resources.ApplyResources(Label66, "Label66")
        Label66.BackColor = System.Drawing.Color.Transparent
        Label66.Name = "Label66"
        'Label69
        resources.ApplyResources(Label69, "Label69")
        Label69.BackColor = System.Drawing.Color.Transparent
        Label69.Name = "Label69"
        'Label70
        resources.ApplyResources(Label70, "Label70")
        Label70.BackColor = System.Drawing.Color.Transparent
        Label70.Name = "Label70"
        'Label71
        resources.ApplyResources(Label71, "Label71")
        Label71.BackColor = System.Drawing.Color.Transparent
        Label71.Name = "Label71"
        'Label72
        resources.ApplyResources(Label72, "Label72")
        Label72.BackColor = System.Drawing.Color.Transparent
        Label72.Name = "Label72"
        'Label73
        resources.ApplyResources(Label73, "Label73")
        Label73.BackColor = System.Drawing.Color.Transparent
        Label73.Name = "Label73"
        'Label74
        resources.ApplyResources(Label74, "Label74")
        Label74.BackColor = System.Drawing.Color.Transparent
        Label74.Name = "Label74"
        'Label75
        resources.ApplyResources(Label75, "Label75")
        Label75.BackColor = System.Drawing.Color.Transparent
        Label75.Name = "Label75"
        'Label76
        resources.ApplyResources(Label76, "Label76")
        Label76.BackColor = System.Drawing.Color.Transparent
        Label76.Name = "Label76"
        'Label77
        resources.ApplyResources(Label77, "Label77")
        Label77.BackColor = System.Drawing.Color.Transparent
        Label77.Name = "Label77"
        'Label78
        resources.ApplyResources(Label78, "Label78")
        Label78.BackColor = System.Drawing.Color.Transparent
        Label78.Name = "Label78"
        'Label79
        resources.ApplyResources(Label79, "Label79")
        Label79.BackColor = System.Drawing.Color.Transparent
        Label79.Name = "Label79"
        'Label80
        resources.ApplyResources(Label80, "Label80")
        Label80.BackColor = System.Drawing.Color.Transparent
        Label80.Name = "Label80"
        'Label81
        resources.ApplyResources(Label81, "Label81")
        Label81.BackColor = System.Drawing.Color.Transparent
        Label81.Name = "Label81"
        'Label84
        resources.ApplyResources(Label84, "Label84")
        Label84.BackColor = System.Drawing.Color.Transparent
        Label84.Name = "Label84"
        'Label85
        resources.ApplyResources(Label85, "Label85")
        Label85.BackColor = System.Drawing.Color.Transparent
        Label85.Name = "Label85"
        'Label82
        resources.ApplyResources(Label82, "Label82")
        Label82.BackColor = System.Drawing.Color.Transparent
        Label82.Name = "Label82"
        'Label83
        resources.ApplyResources(Label83, "Label83")
        Label83.BackColor = System.Drawing.Color.Transparent
        Label83.Name = "Label83"
        'Label86
        resources.ApplyResources(Label86, "Label86")
        Label86.BackColor = System.Drawing.Color.Transparent
        Label86.Name = "Label86"
        'Label87
        resources.ApplyResources(Label87, "Label87")
        Label87.BackColor = System.Drawing.Color.Transparent
        Label87.Name = "Label87"
        'Label88
        resources.ApplyResources(Label88, "Label88")
        Label88.BackColor = System.Drawing.Color.Transparent
        Label88.Name = "Label88"
        'Label89
        resources.ApplyResources(Label89, "Label89")
        Label89.BackColor = System.Drawing.Color.Transparent
        Label89.Name = "Label89"
        'Label98
        resources.ApplyResources(Label98, "Label98")
        Label98.BackColor = System.Drawing.Color.Transparent
        Label98.Name = "Label98"
        'Label99
        resources.ApplyResources(Label99, "Label99")
        Label99.BackColor = System.Drawing.Color.Transparent
        Label99.Name = "Label99"
        'DiametroLabel
        resources.ApplyResources(DiametroLabel, "DiametroLabel")
        DiametroLabel.BackColor = System.Drawing.Color.Transparent
        DiametroLabel.Name = "DiametroLabel"
        AddHandler DiametroLabel.Click, AddressOf Me.DiametroLabel_Click
        'Label94
        resources.ApplyResources(Label94, "Label94")
        Label94.BackColor = System.Drawing.Color.Transparent
        Label94.Name = "Label94"
        'Label95
        resources.ApplyResources(Label95, "Label95")
        Label95.BackColor = System.Drawing.Color.Transparent
        Label95.Name = "Label95"
        'Label96
        resources.ApplyResources(Label96, "Label96")
        Label96.BackColor = System.Drawing.Color.Transparent
        Label96.Name = "Label96"
        'Label97
        resources.ApplyResources(Label97, "Label97")
        Label97.BackColor = System.Drawing.Color.Transparent
        Label97.Name = "Label97"
        'Label22
        resources.ApplyResources(Label22, "Label22")
        Label22.BackColor = System.Drawing.Color.Transparent
        Label22.Name = "Label22"
        'PnMolde
        Me.PnMolde.BackColor = System.Drawing.Color.Transparent
        Me.PnMolde.Controls.Add(Me.Button4)
        Me.PnMolde.Controls.Add(Me.Button3)
        Me.PnMolde.Controls.Add(Me.SUB_MOLDESDataGridView)
        Me.PnMolde.Controls.Add(Me.Button2)
        Me.PnMolde.Controls.Add(Me.Button1)
        Me.PnMolde.Controls.Add(Me.LblDesc_Molde)
        Me.PnMolde.Controls.Add(Me.DataRepeater1)
        Me.PnMolde.Controls.Add(Me.LblMolde)
        resources.ApplyResources(Me.PnMolde, "PnMolde")
        Me.PnMolde.Name = "PnMolde"
        'SUB_MOLDESDataGridView
        Me.SUB_MOLDESDataGridView.AutoGenerateColumns = False
        Me.SUB_MOLDESDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SUB_MOLDESDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewImageColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.SUB_MOLDESDataGridView.DataSource = Me.SUB_MOLDESBindingSource
        resources.ApplyResources(Me.SUB_MOLDESDataGridView, "SUB_MOLDESDataGridView")
        Me.SUB_MOLDESDataGridView.Name = "SUB_MOLDESDataGridView"
        Me.SUB_MOLDESDataGridView.ReadOnly = True
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        'DataGridViewImageColumn1
        Me.DataGridViewImageColumn1.DataPropertyName = "Imagem"
        resources.ApplyResources(Me.DataGridViewImageColumn1, "DataGridViewImageColumn1")
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Campos"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        'SUB_MOLDESBindingSource
        Me.SUB_MOLDESBindingSource.DataMember = "SUB_MOLDES"
        Me.SUB_MOLDESBindingSource.DataSource = Me.BrirobexDataset
        'LblDesc_Molde
        resources.ApplyResources(Me.LblDesc_Molde, "LblDesc_Molde")
        Me.LblDesc_Molde.Name = "LblDesc_Molde"
        'LblMolde
        resources.ApplyResources(Me.LblMolde, "LblMolde")
        Me.LblMolde.Name = "LblMolde"
        'TxtLargura
        resources.ApplyResources(Me.TxtLargura, "TxtLargura")
        Me.TxtLargura.Name = "TxtLargura"
        'TxtAltura
        resources.ApplyResources(Me.TxtAltura, "TxtAltura")
        Me.TxtAltura.Name = "TxtAltura"
        'PnDesign
        Me.PnDesign.BackColor = System.Drawing.Color.White
        Me.PnDesign.Controls.Add(Me.TxtBot)
        Me.PnDesign.Controls.Add(Me.TxtDir)
        Me.PnDesign.Controls.Add(Me.TxtEsq)
        Me.PnDesign.Controls.Add(Me.TxtTop)
        Me.PnDesign.Controls.Add(Me.Picture1)
        resources.ApplyResources(Me.PnDesign, "PnDesign")
        Me.PnDesign.MinimumSize = New System.Drawing.Size(166, 355)
        Me.PnDesign.Name = "PnDesign"
        'TxtBot
        resources.ApplyResources(Me.TxtBot, "TxtBot")
        Me.TxtBot.Name = "TxtBot"
        'TxtDir
        resources.ApplyResources(Me.TxtDir, "TxtDir")
        Me.TxtDir.Name = "TxtDir"
        'TxtEsq
        resources.ApplyResources(Me.TxtEsq, "TxtEsq")
        Me.TxtEsq.Name = "TxtEsq"
        'TxtTop
        resources.ApplyResources(Me.TxtTop, "TxtTop")
        Me.TxtTop.Name = "TxtTop"
        'PnDados_Mold
        resources.ApplyResources(Me.PnDados_Mold, "PnDados_Mold")
        Me.PnDados_Mold.BackColor = System.Drawing.Color.Transparent
        Me.PnDados_Mold.Controls.Add(Me.Panel2)
        Me.PnDados_Mold.Controls.Add(Me.Panel3)
        Me.PnDados_Mold.Controls.Add(Me.Panel4)
        Me.PnDados_Mold.Controls.Add(Me.Panel5)
        Me.PnDados_Mold.Controls.Add(Me.Panel6)
        Me.PnDados_Mold.Controls.Add(Me.Panel7)
        Me.PnDados_Mold.Controls.Add(Me.Panel8)
        Me.PnDados_Mold.Controls.Add(Me.Panel9)
        Me.PnDados_Mold.Controls.Add(Me.Panel10)
        Me.PnDados_Mold.Controls.Add(Me.Panel11)
        Me.PnDados_Mold.Controls.Add(Me.Panel12)
        Me.PnDados_Mold.Controls.Add(Me.Panel13)
        Me.PnDados_Mold.Controls.Add(Me.Panel14)
        Me.PnDados_Mold.Controls.Add(Me.Panel15)
        Me.PnDados_Mold.Controls.Add(Me.Panel16)
        Me.PnDados_Mold.Controls.Add(Me.Panel17)
        Me.PnDados_Mold.Controls.Add(Me.Panel18)
        Me.PnDados_Mold.Controls.Add(Me.Panel19)
        Me.PnDados_Mold.Controls.Add(Me.Panel20)
        Me.PnDados_Mold.Controls.Add(Me.Panel21)
        Me.PnDados_Mold.Controls.Add(Me.Panel22)
        Me.PnDados_Mold.Controls.Add(Me.Panel25)
        Me.PnDados_Mold.Controls.Add(Me.Panel26)
        Me.PnDados_Mold.Controls.Add(Me.Panel27)
        Me.PnDados_Mold.Controls.Add(Me.Panel28)
        Me.PnDados_Mold.Controls.Add(Me.Panel1)
        Me.PnDados_Mold.Name = "PnDados_Mold"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Label29)
        Me.Panel2.Controls.Add(Me.M2_Raio)
        Me.Panel2.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        'M2_Raio
        resources.ApplyResources(Me.M2_Raio, "M2_Raio")
        Me.M2_Raio.Name = "M2_Raio"
        'Label2
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.M3_Diametro)
        Me.Panel3.Controls.Add(Label59)
        Me.Panel3.Controls.Add(Label62)
        Me.Panel3.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        'M3_Diametro
        resources.ApplyResources(Me.M3_Diametro, "M3_Diametro")
        Me.M3_Diametro.Name = "M3_Diametro"
        'Label3
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.M4_Raio)
        Me.Panel4.Controls.Add(Label60)
        Me.Panel4.Controls.Add(Label61)
        Me.Panel4.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        'M4_Raio
        resources.ApplyResources(Me.M4_Raio, "M4_Raio")
        Me.M4_Raio.Name = "M4_Raio"
        'Label4
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        'Panel5
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.M5_Base)
        Me.Panel5.Controls.Add(Label47)
        Me.Panel5.Controls.Add(Me.M5_Altura)
        Me.Panel5.Controls.Add(Label48)
        Me.Panel5.Controls.Add(Me.Label8)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        'M5_Base
        resources.ApplyResources(Me.M5_Base, "M5_Base")
        Me.M5_Base.Name = "M5_Base"
        Me.M5_Base.ReadOnly = True
        'M5_Altura
        resources.ApplyResources(Me.M5_Altura, "M5_Altura")
        Me.M5_Altura.Name = "M5_Altura"
        Me.M5_Altura.ReadOnly = True
        'Label8
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Label51)
        Me.Panel6.Controls.Add(Me.M6_Base)
        Me.Panel6.Controls.Add(Label49)
        Me.Panel6.Controls.Add(Me.M6_Altura)
        Me.Panel6.Controls.Add(Label50)
        Me.Panel6.Controls.Add(Me.Label7)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        'M6_Base
        resources.ApplyResources(Me.M6_Base, "M6_Base")
        Me.M6_Base.Name = "M6_Base"
        'M6_Altura
        resources.ApplyResources(Me.M6_Altura, "M6_Altura")
        Me.M6_Altura.Name = "M6_Altura"
        'Label7
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        'Panel7
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.M7_Base)
        Me.Panel7.Controls.Add(Label54)
        Me.Panel7.Controls.Add(Me.M7_AlturaEsq)
        Me.Panel7.Controls.Add(Label52)
        Me.Panel7.Controls.Add(Me.M7_AlturaDir)
        Me.Panel7.Controls.Add(Label53)
        Me.Panel7.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        'M7_Base
        resources.ApplyResources(Me.M7_Base, "M7_Base")
        Me.M7_Base.Name = "M7_Base"
        Me.M7_Base.ReadOnly = True
        'M7_AlturaEsq
        resources.ApplyResources(Me.M7_AlturaEsq, "M7_AlturaEsq")
        Me.M7_AlturaEsq.Name = "M7_AlturaEsq"
        'M7_AlturaDir
        resources.ApplyResources(Me.M7_AlturaDir, "M7_AlturaDir")
        Me.M7_AlturaDir.Name = "M7_AlturaDir"
        'Label6
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        'Panel8
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Label58)
        Me.Panel8.Controls.Add(Me.M8_Base)
        Me.Panel8.Controls.Add(Label55)
        Me.Panel8.Controls.Add(Me.M8_AlturaEsq)
        Me.Panel8.Controls.Add(Label56)
        Me.Panel8.Controls.Add(Me.M8_AlturaDir)
        Me.Panel8.Controls.Add(Label57)
        Me.Panel8.Controls.Add(Me.Label5)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        'M8_Base
        resources.ApplyResources(Me.M8_Base, "M8_Base")
        Me.M8_Base.Name = "M8_Base"
        'M8_AlturaEsq
        resources.ApplyResources(Me.M8_AlturaEsq, "M8_AlturaEsq")
        Me.M8_AlturaEsq.Name = "M8_AlturaEsq"
        'M8_AlturaDir
        resources.ApplyResources(Me.M8_AlturaDir, "M8_AlturaDir")
        Me.M8_AlturaDir.Name = "M8_AlturaDir"
        'Label5
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        'Panel9
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.M9_Base)
        Me.Panel9.Controls.Add(Label76)
        Me.Panel9.Controls.Add(Me.M9_Altura)
        Me.Panel9.Controls.Add(Label77)
        Me.Panel9.Controls.Add(Me.Label12)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        'M9_Base
        resources.ApplyResources(Me.M9_Base, "M9_Base")
        Me.M9_Base.Name = "M9_Base"
        'M9_Altura
        resources.ApplyResources(Me.M9_Altura, "M9_Altura")
        Me.M9_Altura.Name = "M9_Altura"
        'Label12
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        'Panel10
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Label39)
        Me.Panel10.Controls.Add(Me.M10_Base)
        Me.Panel10.Controls.Add(Me.M10_Altura)
        Me.Panel10.Controls.Add(Label37)
        Me.Panel10.Controls.Add(Label38)
        Me.Panel10.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        'M10_Base
        resources.ApplyResources(Me.M10_Base, "M10_Base")
        Me.M10_Base.Name = "M10_Base"
        'M10_Altura
        resources.ApplyResources(Me.M10_Altura, "M10_Altura")
        Me.M10_Altura.Name = "M10_Altura"
        'Label11
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        'Panel11
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Controls.Add(Me.M11_Base)
        Me.Panel11.Controls.Add(Label42)
        Me.Panel11.Controls.Add(Me.M11_Raio)
        Me.Panel11.Controls.Add(Me.M11_Altura)
        Me.Panel11.Controls.Add(Label40)
        Me.Panel11.Controls.Add(Label41)
        Me.Panel11.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        'M11_Base
        resources.ApplyResources(Me.M11_Base, "M11_Base")
        Me.M11_Base.Name = "M11_Base"
        'M11_Raio
        resources.ApplyResources(Me.M11_Raio, "M11_Raio")
        Me.M11_Raio.Name = "M11_Raio"
        'M11_Altura
        resources.ApplyResources(Me.M11_Altura, "M11_Altura")
        Me.M11_Altura.Name = "M11_Altura"
        'Label10
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        'Panel12
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Label46)
        Me.Panel12.Controls.Add(Me.M12_Base)
        Me.Panel12.Controls.Add(Label43)
        Me.Panel12.Controls.Add(Me.M12_Raio)
        Me.Panel12.Controls.Add(Me.M12_Altura)
        Me.Panel12.Controls.Add(Label44)
        Me.Panel12.Controls.Add(Label45)
        Me.Panel12.Controls.Add(Me.Label9)
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        'M12_Base
        resources.ApplyResources(Me.M12_Base, "M12_Base")
        Me.M12_Base.Name = "M12_Base"
        Me.M12_Base.ReadOnly = True
        'M12_Raio
        resources.ApplyResources(Me.M12_Raio, "M12_Raio")
        Me.M12_Raio.Name = "M12_Raio"
        'M12_Altura
        resources.ApplyResources(Me.M12_Altura, "M12_Altura")
        Me.M12_Altura.Name = "M12_Altura"
        Me.M12_Altura.ReadOnly = True
        'Label9
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        'Panel13
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.M13_Altura)
        Me.Panel13.Controls.Add(Label67)
        Me.Panel13.Controls.Add(Me.M13_Raio)
        Me.Panel13.Controls.Add(Label68)
        Me.Panel13.Controls.Add(Me.Label16)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        'M13_Altura
        resources.ApplyResources(Me.M13_Altura, "M13_Altura")
        Me.M13_Altura.Name = "M13_Altura"
        'M13_Raio
        resources.ApplyResources(Me.M13_Raio, "M13_Raio")
        Me.M13_Raio.Name = "M13_Raio"
        'Label16
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        'Panel14
        Me.Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Panel14.Controls.Add(Label70)
        Me.Panel14.Controls.Add(Me.M14_Raio)
        Me.Panel14.Controls.Add(Label66)
        Me.Panel14.Controls.Add(Me.M14_Altura)
        Me.Panel14.Controls.Add(Label69)
        Me.Panel14.Controls.Add(Me.Label15)
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
        'M14_Raio
        resources.ApplyResources(Me.M14_Raio, "M14_Raio")
        Me.M14_Raio.Name = "M14_Raio"
        'M14_Altura
        resources.ApplyResources(Me.M14_Altura, "M14_Altura")
        Me.M14_Altura.Name = "M14_Altura"
        'Label15
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        'Panel15
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.Controls.Add(Me.M15_Altura)
        Me.Panel15.Controls.Add(Label71)
        Me.Panel15.Controls.Add(Me.M15_Base)
        Me.Panel15.Controls.Add(Label72)
        Me.Panel15.Controls.Add(Me.Label14)
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.Name = "Panel15"
        'M15_Altura
        resources.ApplyResources(Me.M15_Altura, "M15_Altura")
        Me.M15_Altura.Name = "M15_Altura"
        'M15_Base
        resources.ApplyResources(Me.M15_Base, "M15_Base")
        Me.M15_Base.Name = "M15_Base"
        'Label14
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        'Panel16
        Me.Panel16.BackColor = System.Drawing.Color.Transparent
        Me.Panel16.Controls.Add(Label75)
        Me.Panel16.Controls.Add(Me.M16_Altura)
        Me.Panel16.Controls.Add(Label73)
        Me.Panel16.Controls.Add(Me.M16_Base)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.Controls.Add(Label74)
        resources.ApplyResources(Me.Panel16, "Panel16")
        Me.Panel16.Name = "Panel16"
        'M16_Altura
        resources.ApplyResources(Me.M16_Altura, "M16_Altura")
        Me.M16_Altura.Name = "M16_Altura"
        'M16_Base
        resources.ApplyResources(Me.M16_Base, "M16_Base")
        Me.M16_Base.Name = "M16_Base"
        'Label13
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        'Panel17
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.Controls.Add(Me.M17_Altura2)
        Me.Panel17.Controls.Add(Label65)
        Me.Panel17.Controls.Add(Me.M17_Altura1)
        Me.Panel17.Controls.Add(Label64)
        Me.Panel17.Controls.Add(Me.M17_Base)
        Me.Panel17.Controls.Add(Label63)
        Me.Panel17.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.Panel17, "Panel17")
        Me.Panel17.Name = "Panel17"
        'M17_Altura2
        resources.ApplyResources(Me.M17_Altura2, "M17_Altura2")
        Me.M17_Altura2.Name = "M17_Altura2"
        'M17_Altura1
        resources.ApplyResources(Me.M17_Altura1, "M17_Altura1")
        Me.M17_Altura1.Name = "M17_Altura1"
        'M17_Base
        resources.ApplyResources(Me.M17_Base, "M17_Base")
        Me.M17_Base.Name = "M17_Base"
        'Label20
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        'Panel18
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.Controls.Add(Label80)
        Me.Panel18.Controls.Add(Me.M18_Altura2)
        Me.Panel18.Controls.Add(Label81)
        Me.Panel18.Controls.Add(Me.M18_Altura1)
        Me.Panel18.Controls.Add(Label78)
        Me.Panel18.Controls.Add(Me.M18_Raio)
        Me.Panel18.Controls.Add(Label79)
        Me.Panel18.Controls.Add(Me.Label19)
        resources.ApplyResources(Me.Panel18, "Panel18")
        Me.Panel18.Name = "Panel18"
        'M18_Altura2
        resources.ApplyResources(Me.M18_Altura2, "M18_Altura2")
        Me.M18_Altura2.Name = "M18_Altura2"
        'M18_Altura1
        resources.ApplyResources(Me.M18_Altura1, "M18_Altura1")
        Me.M18_Altura1.Name = "M18_Altura1"
        'M18_Raio
        resources.ApplyResources(Me.M18_Raio, "M18_Raio")
        Me.M18_Raio.Name = "M18_Raio"
        'Label19
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        'Panel19
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.Controls.Add(Me.M19_Altura)
        Me.Panel19.Controls.Add(Label94)
        Me.Panel19.Controls.Add(Me.M19_LargInf)
        Me.Panel19.Controls.Add(Me.M19_LargSup)
        Me.Panel19.Controls.Add(Label35)
        Me.Panel19.Controls.Add(Label36)
        Me.Panel19.Controls.Add(Me.Label18)
        resources.ApplyResources(Me.Panel19, "Panel19")
        Me.Panel19.Name = "Panel19"
        'M19_Altura
        resources.ApplyResources(Me.M19_Altura, "M19_Altura")
        Me.M19_Altura.Name = "M19_Altura"
        Me.M19_Altura.ReadOnly = True
        'M19_LargInf
        resources.ApplyResources(Me.M19_LargInf, "M19_LargInf")
        Me.M19_LargInf.Name = "M19_LargInf"
        'M19_LargSup
        resources.ApplyResources(Me.M19_LargSup, "M19_LargSup")
        Me.M19_LargSup.Name = "M19_LargSup"
        'Label18
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        'Panel20
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.Controls.Add(Label97)
        Me.Panel20.Controls.Add(Me.M20_Med_Entrada)
        Me.Panel20.Controls.Add(Label96)
        Me.Panel20.Controls.Add(Me.M20_Base)
        Me.Panel20.Controls.Add(Me.M20_AngEnt)
        Me.Panel20.Controls.Add(Label21)
        Me.Panel20.Controls.Add(Me.Label17)
        resources.ApplyResources(Me.Panel20, "Panel20")
        Me.Panel20.Name = "Panel20"
        'M20_Med_Entrada
        resources.ApplyResources(Me.M20_Med_Entrada, "M20_Med_Entrada")
        Me.M20_Med_Entrada.Name = "M20_Med_Entrada"
        'M20_Base
        resources.ApplyResources(Me.M20_Base, "M20_Base")
        Me.M20_Base.Name = "M20_Base"
        'M20_AngEnt
        resources.ApplyResources(Me.M20_AngEnt, "M20_AngEnt")
        Me.M20_AngEnt.Name = "M20_AngEnt"
        'Label17
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        'Panel21
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.Controls.Add(Label32)
        Me.Panel21.Controls.Add(Me.M21_Altura2)
        Me.Panel21.Controls.Add(Label31)
        Me.Panel21.Controls.Add(Me.M21_Altura1)
        Me.Panel21.Controls.Add(Label30)
        Me.Panel21.Controls.Add(Me.M21_Flecha)
        Me.Panel21.Controls.Add(Me.Label24)
        resources.ApplyResources(Me.Panel21, "Panel21")
        Me.Panel21.Name = "Panel21"
        'M21_Altura2
        resources.ApplyResources(Me.M21_Altura2, "M21_Altura2")
        Me.M21_Altura2.Name = "M21_Altura2"
        'M21_Altura1
        resources.ApplyResources(Me.M21_Altura1, "M21_Altura1")
        Me.M21_Altura1.Name = "M21_Altura1"
        'M21_Flecha
        resources.ApplyResources(Me.M21_Flecha, "M21_Flecha")
        Me.M21_Flecha.Name = "M21_Flecha"
        'Label24
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        'Panel22
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.Controls.Add(Me.M22_Altura)
        Me.Panel22.Controls.Add(Label95)
        Me.Panel22.Controls.Add(Me.M22_LargSup)
        Me.Panel22.Controls.Add(Label33)
        Me.Panel22.Controls.Add(Me.M22_LargInf)
        Me.Panel22.Controls.Add(Label34)
        Me.Panel22.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.Panel22, "Panel22")
        Me.Panel22.Name = "Panel22"
        'M22_Altura
        resources.ApplyResources(Me.M22_Altura, "M22_Altura")
        Me.M22_Altura.Name = "M22_Altura"
        Me.M22_Altura.ReadOnly = True
        'M22_LargSup
        resources.ApplyResources(Me.M22_LargSup, "M22_LargSup")
        Me.M22_LargSup.Name = "M22_LargSup"
        'M22_LargInf
        resources.ApplyResources(Me.M22_LargInf, "M22_LargInf")
        Me.M22_LargInf.Name = "M22_LargInf"
        'Label23
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        'Panel25
        Me.Panel25.BackColor = System.Drawing.Color.Transparent
        Me.Panel25.Controls.Add(Me.M25_LargInf)
        Me.Panel25.Controls.Add(Label84)
        Me.Panel25.Controls.Add(Me.M25_LargSup)
        Me.Panel25.Controls.Add(Label85)
        Me.Panel25.Controls.Add(Me.Label25)
        resources.ApplyResources(Me.Panel25, "Panel25")
        Me.Panel25.Name = "Panel25"
        'M25_LargInf
        resources.ApplyResources(Me.M25_LargInf, "M25_LargInf")
        Me.M25_LargInf.Name = "M25_LargInf"
        'M25_LargSup
        resources.ApplyResources(Me.M25_LargSup, "M25_LargSup")
        Me.M25_LargSup.Name = "M25_LargSup"
        'Label25
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        'Panel26
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.Controls.Add(Me.M26_LargSup)
        Me.Panel26.Controls.Add(Label82)
        Me.Panel26.Controls.Add(Me.M26_LargInf)
        Me.Panel26.Controls.Add(Label83)
        Me.Panel26.Controls.Add(Me.Label26)
        resources.ApplyResources(Me.Panel26, "Panel26")
        Me.Panel26.Name = "Panel26"
        'M26_LargSup
        resources.ApplyResources(Me.M26_LargSup, "M26_LargSup")
        Me.M26_LargSup.Name = "M26_LargSup"
        'M26_LargInf
        resources.ApplyResources(Me.M26_LargInf, "M26_LargInf")
        Me.M26_LargInf.Name = "M26_LargInf"
        'Label26
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        'Panel27
        Me.Panel27.BackColor = System.Drawing.Color.Transparent
        Me.Panel27.Controls.Add(Me.M27_LargDir)
        Me.Panel27.Controls.Add(Label86)
        Me.Panel27.Controls.Add(Me.M27_LargEsq)
        Me.Panel27.Controls.Add(Label87)
        Me.Panel27.Controls.Add(Me.Label27)
        resources.ApplyResources(Me.Panel27, "Panel27")
        Me.Panel27.Name = "Panel27"
        'M27_LargDir
        resources.ApplyResources(Me.M27_LargDir, "M27_LargDir")
        Me.M27_LargDir.Name = "M27_LargDir"
        'M27_LargEsq
        resources.ApplyResources(Me.M27_LargEsq, "M27_LargEsq")
        Me.M27_LargEsq.Name = "M27_LargEsq"
        'Label27
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        'Panel28
        Me.Panel28.BackColor = System.Drawing.Color.Transparent
        Me.Panel28.Controls.Add(Me.Label28)
        Me.Panel28.Controls.Add(Me.M28_LargDir)
        Me.Panel28.Controls.Add(Label88)
        Me.Panel28.Controls.Add(Me.M28_LargEsq)
        Me.Panel28.Controls.Add(Label89)
        resources.ApplyResources(Me.Panel28, "Panel28")
        Me.Panel28.Name = "Panel28"
        'Label28
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        'M28_LargDir
        resources.ApplyResources(Me.M28_LargDir, "M28_LargDir")
        Me.M28_LargDir.Name = "M28_LargDir"
        'M28_LargEsq
        resources.ApplyResources(Me.M28_LargEsq, "M28_LargEsq")
        Me.M28_LargEsq.Name = "M28_LargEsq"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(DiametroLabel)
        Me.Panel1.Controls.Add(Me.M1_Diametro)
        Me.Panel1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        'M1_Diametro
        resources.ApplyResources(Me.M1_Diametro, "M1_Diametro")
        Me.M1_Diametro.Name = "M1_Diametro"
        'Label1
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        'MOLDES_LNTableAdapter
        Me.MOLDES_LNTableAdapter.ClearBeforeFill = True
        'ItemTemplate
        resources.ApplyResources(Me.ItemTemplate, "ItemTemplate")
        'TableAdapterManager
        Me.TableAdapterManager.ABRVDOCSTableAdapter = Nothing
        Me.TableAdapterManager.AGDIMENSIONAISTableAdapter = Nothing
        Me.TableAdapterManager.AGFORMASTableAdapter = Nothing
        Me.TableAdapterManager.AGRAVAMENTOS_LINHATableAdapter = Nothing
        Me.TableAdapterManager.ARMAZENSTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CAPACIDADES_PRODTableAdapter = Nothing
        Me.TableAdapterManager.CATEGORIASTableAdapter = Nothing
        Me.TableAdapterManager.CAVALETESTableAdapter = Nothing
        Me.TableAdapterManager.CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Nothing
        Me.TableAdapterManager.CONFIGURACOESTableAdapter = Nothing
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
        Me.TableAdapterManager.FABRICANTES_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.FUNCIONARIOSTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Nothing
        Me.TableAdapterManager.ISENCOES_IVATableAdapter = Nothing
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
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Me.MOLDES_LNTableAdapter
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
        Me.TableAdapterManager.SERIES_DOCTableAdapter = Nothing
        Me.TableAdapterManager.SheetInfoTableAdapter = Nothing
        Me.TableAdapterManager.SMSSTableAdapter = Nothing
        Me.TableAdapterManager.SUB_MOLDESTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_LNTableAdapter = Nothing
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
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        'PnParametrico_Medidas
        Me.PnParametrico_Medidas.BackColor = System.Drawing.Color.Transparent
        Me.PnParametrico_Medidas.Controls.Add(Me.Txt_X2)
        Me.PnParametrico_Medidas.Controls.Add(Me.Txt_Y2)
        Me.PnParametrico_Medidas.Controls.Add(Me.PictureBox4)
        Me.PnParametrico_Medidas.Controls.Add(Me.PictureBox5)
        Me.PnParametrico_Medidas.Controls.Add(Me.Label101)
        Me.PnParametrico_Medidas.Controls.Add(Me.Label102)
        Me.PnParametrico_Medidas.Controls.Add(Me.DGSMoldes)
        Me.PnParametrico_Medidas.Controls.Add(Me.BtnCancelarSM)
        Me.PnParametrico_Medidas.Controls.Add(Me.btnGravar)
        Me.PnParametrico_Medidas.Controls.Add(Me.Txt_X)
        Me.PnParametrico_Medidas.Controls.Add(Me.Txt_Y)
        Me.PnParametrico_Medidas.Controls.Add(Me.TxtDiametro)
        Me.PnParametrico_Medidas.Controls.Add(Me.PictureBox2)
        Me.PnParametrico_Medidas.Controls.Add(Me.PictureBox1)
        Me.PnParametrico_Medidas.Controls.Add(Me.Label90)
        Me.PnParametrico_Medidas.Controls.Add(Me.Label91)
        Me.PnParametrico_Medidas.Controls.Add(Me.Label92)
        Me.PnParametrico_Medidas.Controls.Add(Me.Label93)
        resources.ApplyResources(Me.PnParametrico_Medidas, "PnParametrico_Medidas")
        Me.PnParametrico_Medidas.MinimumSize = New System.Drawing.Size(167, 120)
        Me.PnParametrico_Medidas.Name = "PnParametrico_Medidas"
        'DGSMoldes
        Me.DGSMoldes.AllowUserToAddRows = False
        Me.DGSMoldes.AllowUserToResizeRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Beige
        Me.DGSMoldes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.DGSMoldes, "DGSMoldes")
        Me.DGSMoldes.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGSMoldes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGSMoldes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodForma, Me.Descricao, Me.CrdX, Me.CrdY, Me.CrdX2, Me.CrdY2, Me.CDiametro})
        Me.DGSMoldes.Name = "DGSMoldes"
        Me.DGSMoldes.ReadOnly = True
        Me.DGSMoldes.RowHeadersVisible = False
        Me.DGSMoldes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGSMoldes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        'BtnCancelarSM
        resources.ApplyResources(Me.BtnCancelarSM, "BtnCancelarSM")
        Me.BtnCancelarSM.Name = "BtnCancelarSM"
        Me.BtnCancelarSM.UseVisualStyleBackColor = True
        'btnGravar
        resources.ApplyResources(Me.btnGravar, "btnGravar")
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.UseVisualStyleBackColor = True
        'Txt_X
        resources.ApplyResources(Me.Txt_X, "Txt_X")
        Me.Txt_X.Name = "Txt_X"
        'Txt_Y
        resources.ApplyResources(Me.Txt_Y, "Txt_Y")
        Me.Txt_Y.Name = "Txt_Y"
        'TxtDiametro
        resources.ApplyResources(Me.TxtDiametro, "TxtDiametro")
        Me.TxtDiametro.Name = "TxtDiametro"
        'Label90
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        'Label91
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        'Label92
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        'Label93
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        'PnParametrico_Tipo
        Me.PnParametrico_Tipo.BackColor = System.Drawing.Color.Transparent
        Me.PnParametrico_Tipo.Controls.Add(Me.PictureBox3)
        Me.PnParametrico_Tipo.Controls.Add(Me.Parametrico_2)
        Me.PnParametrico_Tipo.Controls.Add(Me.Parametrico_1)
        Me.PnParametrico_Tipo.Controls.Add(Me.Parametrico_0)
        resources.ApplyResources(Me.PnParametrico_Tipo, "PnParametrico_Tipo")
        Me.PnParametrico_Tipo.MinimumSize = New System.Drawing.Size(167, 120)
        Me.PnParametrico_Tipo.Name = "PnParametrico_Tipo"
        'SUB_MOLDESTableAdapter
        Me.SUB_MOLDESTableAdapter.ClearBeforeFill = True
        'Panel23
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.Controls.Add(Me.TxtAltura)
        Me.Panel23.Controls.Add(Me.TxtLargura)
        Me.Panel23.Controls.Add(Label99)
        Me.Panel23.Controls.Add(Label98)
        resources.ApplyResources(Me.Panel23, "Panel23")
        Me.Panel23.Name = "Panel23"
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PnMolde)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        'GroupBox2
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Panel23)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        'GroupBox3
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Panel29)
        Me.GroupBox3.Controls.Add(Me.PnDados_Mold)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        'Panel29
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.Controls.Add(Label22)
        Me.Panel29.Controls.Add(Me.M29_Raio)
        Me.Panel29.Controls.Add(Me.Label100)
        resources.ApplyResources(Me.Panel29, "Panel29")
        Me.Panel29.Name = "Panel29"
        'M29_Raio
        resources.ApplyResources(Me.M29_Raio, "M29_Raio")
        Me.M29_Raio.Name = "M29_Raio"
        'Label100
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Name = "Label100"
        'Txt_X2
        resources.ApplyResources(Me.Txt_X2, "Txt_X2")
        Me.Txt_X2.Name = "Txt_X2"
        'Txt_Y2
        resources.ApplyResources(Me.Txt_Y2, "Txt_Y2")
        Me.Txt_Y2.Name = "Txt_Y2"
        'Label101
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        'Label102
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        'CodForma
        resources.ApplyResources(Me.CodForma, "CodForma")
        Me.CodForma.Name = "CodForma"
        Me.CodForma.ReadOnly = True
        'Descricao
        Me.Descricao.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.Descricao, "Descricao")
        Me.Descricao.Name = "Descricao"
        Me.Descricao.ReadOnly = True
        'CrdX
        resources.ApplyResources(Me.CrdX, "CrdX")
        Me.CrdX.Name = "CrdX"
        Me.CrdX.ReadOnly = True
        'CrdY
        resources.ApplyResources(Me.CrdY, "CrdY")
        Me.CrdY.Name = "CrdY"
        Me.CrdY.ReadOnly = True
        'CrdX2
        resources.ApplyResources(Me.CrdX2, "CrdX2")
        Me.CrdX2.Name = "CrdX2"
        Me.CrdX2.ReadOnly = True
        'CrdY2
        resources.ApplyResources(Me.CrdY2, "CrdY2")
        Me.CrdY2.Name = "CrdY2"
        Me.CrdY2.ReadOnly = True
        'CDiametro
        resources.ApplyResources(Me.CDiametro, "CDiametro")
        Me.CDiametro.Name = "CDiametro"
        Me.CDiametro.ReadOnly = True
        'PictureBox4
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = My.Resources.Resources.vv2
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        'PictureBox5
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Image = My.Resources.Resources.vh2
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        'PictureBox2
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = My.Resources.Resources.vv1
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        'PictureBox1
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.Resources.vh1
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        'PictureBox3
        Me.PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.CObliq
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        'Parametrico_2
        Me.Parametrico_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Parametrico_2.BackgroundImage = My.Resources.Resources.CFuro
        resources.ApplyResources(Me.Parametrico_2, "Parametrico_2")
        Me.Parametrico_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Parametrico_2.Name = "Parametrico_2"
        Me.Parametrico_2.TabStop = False
        'Parametrico_1
        Me.Parametrico_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Parametrico_1.BackgroundImage = My.Resources.Resources.CHoriz
        resources.ApplyResources(Me.Parametrico_1, "Parametrico_1")
        Me.Parametrico_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Parametrico_1.Name = "Parametrico_1"
        Me.Parametrico_1.TabStop = False
        'Parametrico_0
        Me.Parametrico_0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Parametrico_0.BackgroundImage = My.Resources.Resources.CVert
        resources.ApplyResources(Me.Parametrico_0, "Parametrico_0")
        Me.Parametrico_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Parametrico_0.Name = "Parametrico_0"
        Me.Parametrico_0.TabStop = False
        'Button4
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Image = My.Resources.Resources.cancel
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = False
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Image = My.Resources.Resources.save
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        'Button2
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Image = My.Resources.Resources.esq2
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Image = My.Resources.Resources.dir2
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        'ImagemPictureBox
        Me.ImagemPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.MOLDESLNBindingSource, "Imagem", True))
        resources.ApplyResources(Me.ImagemPictureBox, "ImagemPictureBox")
        Me.ImagemPictureBox.Name = "ImagemPictureBox"
        Me.ImagemPictureBox.TabStop = False
        'Picture1
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Picture1, "Picture1")
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabStop = False
        'Tabelaformas3
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnParametrico_Medidas)
        Me.Controls.Add(Me.PnParametrico_Tipo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PnDesign)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Tabelaformas3"
        Me.DataRepeater1.ItemTemplate.ResumeLayout(False)
        Me.DataRepeater1.ItemTemplate.PerformLayout()
        Me.DataRepeater1.ResumeLayout(False)
        CType(Me.MOLDESLNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMolde.ResumeLayout(False)
        Me.PnMolde.PerformLayout()
        CType(Me.SUB_MOLDESDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SUB_MOLDESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnDesign.ResumeLayout(False)
        Me.PnDesign.PerformLayout()
        Me.PnDados_Mold.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnParametrico_Medidas.ResumeLayout(False)
        Me.PnParametrico_Medidas.PerformLayout()
        CType(Me.DGSMoldes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnParametrico_Tipo.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Parametrico_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Parametrico_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Parametrico_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagemPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
