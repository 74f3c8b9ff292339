Partial Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim IDLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tabelas_Precos))
        Dim DescricaoLabel As System.Windows.Forms.Label
        Dim Data_CriacaoLabel As System.Windows.Forms.Label
        Dim ModificadoLabel As System.Windows.Forms.Label
        Dim IDLabel1 As System.Windows.Forms.Label
        Dim Id_CBLabel As System.Windows.Forms.Label
        Dim CodProdutoLabel As System.Windows.Forms.Label
        Dim PrecoLabel As System.Windows.Forms.Label
        Dim Preco_DuploLabel As System.Windows.Forms.Label
        Dim Preco_TriploLabel As System.Windows.Forms.Label
        Dim ModificadoLabel1 As System.Windows.Forms.Label
        Dim MdCalculoLabel As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Vd_Triplo_BaseLabel As System.Windows.Forms.Label
        Dim Caixa_Trp_BaseLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Vd_Trp_Preco_BaseLabel As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim IDLabel2 As System.Windows.Forms.Label
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim DescricaoLabel1 As System.Windows.Forms.Label
        Dim MdCalculoLabel1 As System.Windows.Forms.Label
        Dim TipoTRLabel As System.Windows.Forms.Label
        Dim ModificadoLabel2 As System.Windows.Forms.Label
        Dim Espessura_MinLabel As System.Windows.Forms.Label
        Dim Espessura_MaxLabel As System.Windows.Forms.Label
        Dim ValorLabel As System.Windows.Forms.Label
        Dim CategoriaLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TBPRECOS_CBBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.TBPRECOS_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.TBPRECOS_CBBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ComLogotipoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemLogotipoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AumentarNoPreçoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.TBPRECOS_CBDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ctxMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DuplicarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApagarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TBPRECOS_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TBPRECOS_LNDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ctxMenuAlteraPrecos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AlterarPreçoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlterarPreçoDuploToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlterarPreçoTriploToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlterarPreçoChapaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IDTextBox = New System.Windows.Forms.TextBox()
        Me.DescricaoTextBox = New System.Windows.Forms.TextBox()
        Me.Data_CriacaoDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ModificadoTextBox = New System.Windows.Forms.TextBox()
        Me.ActivaCheckBox = New System.Windows.Forms.CheckBox()
        Me.IDTextBox1 = New System.Windows.Forms.TextBox()
        Me.Id_CBTextBox = New System.Windows.Forms.TextBox()
        Me.CodProdutoTextBox = New System.Windows.Forms.TextBox()
        Me.PrecoTextBox = New System.Windows.Forms.TextBox()
        Me.Preco_DuploTextBox = New System.Windows.Forms.TextBox()
        Me.Preco_TriploTextBox = New System.Windows.Forms.TextBox()
        Me.ModificadoTextBox1 = New System.Windows.Forms.TextBox()
        Me.MdCalculoComboBox = New System.Windows.Forms.ComboBox()
        Me.MODO_CALCULOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TBPRECOS_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TBPRECOS_CBTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.MODO_CALCULOTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.MODO_CALCULOTableAdapter()
        Me.TBPRECOS_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TBPRECOS_LNTableAdapter()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Vd_Duplo_BaseComboBox = New System.Windows.Forms.ComboBox()
        Me.Caixa_baseComboBox = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Vd_Duplo_Preco_BaseTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Vd_Triplo_BaseComboBox = New System.Windows.Forms.ComboBox()
        Me.Caixa_Trp_BaseComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Vd_Trp_Preco_BaseTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.PRODUTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PRODUTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PRODUTOSTableAdapter()
        Me.txtArtigo = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.DescontoTextBox = New System.Windows.Forms.TextBox()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.New_Transform_LNDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.IDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoCBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EspessuraMinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EspessuraMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodProdutoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTBPrecosDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NEW_TRANSFORM_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NEW_TRANSFORM_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValorTextBox = New System.Windows.Forms.TextBox()
        Me.DescricaoTextBox2 = New System.Windows.Forms.TextBox()
        Me.CodProdutoTextBox1 = New System.Windows.Forms.TextBox()
        Me.Espessura_MinTextBox = New System.Windows.Forms.TextBox()
        Me.ID_TB_PrecosTextBox1 = New System.Windows.Forms.TextBox()
        Me.Espessura_MaxTextBox = New System.Windows.Forms.TextBox()
        Me.IDTextBox3 = New System.Windows.Forms.TextBox()
        Me.CodigoCBTextBox = New System.Windows.Forms.TextBox()
        Me.CategoriaComboBox = New System.Windows.Forms.ComboBox()
        Me.CATEGORIASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.New_Transform_CBDataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MdCalculoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoTRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModificadoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AutomaticoDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PAgravarDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AutomaticoDPDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDTBPrecosDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpArestaOmissao = New System.Windows.Forms.GroupBox()
        Me.ChkArestaOmissao = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumArestaAltura = New System.Windows.Forms.NumericUpDown()
        Me.NumArestaLargura = New System.Windows.Forms.NumericUpDown()
        Me.NumArestaMMV3 = New System.Windows.Forms.NumericUpDown()
        Me.NumArestaMMV2 = New System.Windows.Forms.NumericUpDown()
        Me.NumArestaMMV1 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TIPOS_TRANSFORMBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboModoCalculo_TR = New System.Windows.Forms.ComboBox()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.PAgravarCheckBox = New System.Windows.Forms.CheckBox()
        Me.ModificadoTextBox2 = New System.Windows.Forms.TextBox()
        Me.DescricaoTextBox1 = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox = New System.Windows.Forms.TextBox()
        Me.AutomaticoCheckBox = New System.Windows.Forms.CheckBox()
        Me.Automatico_DPCheckBox = New System.Windows.Forms.CheckBox()
        Me.IDTextBox2 = New System.Windows.Forms.TextBox()
        Me.ID_TB_PrecosTextBox = New System.Windows.Forms.TextBox()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.NEW_TRANSFORM_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.NEW_TRANSFORM_CBTableAdapter()
        Me.NEW_TRANSFORM_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.NEW_TRANSFORM_LNTableAdapter()
        Me.TIPOS_TRANSFORMTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_TRANSFORMTableAdapter()
        Me.CATEGORIASTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CATEGORIASTableAdapter()
        IDLabel = New System.Windows.Forms.Label()
        DescricaoLabel = New System.Windows.Forms.Label()
        Data_CriacaoLabel = New System.Windows.Forms.Label()
        ModificadoLabel = New System.Windows.Forms.Label()
        IDLabel1 = New System.Windows.Forms.Label()
        Id_CBLabel = New System.Windows.Forms.Label()
        CodProdutoLabel = New System.Windows.Forms.Label()
        PrecoLabel = New System.Windows.Forms.Label()
        Preco_DuploLabel = New System.Windows.Forms.Label()
        Preco_TriploLabel = New System.Windows.Forms.Label()
        ModificadoLabel1 = New System.Windows.Forms.Label()
        MdCalculoLabel = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Vd_Triplo_BaseLabel = New System.Windows.Forms.Label()
        Caixa_Trp_BaseLabel = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Vd_Trp_Preco_BaseLabel = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        IDLabel2 = New System.Windows.Forms.Label()
        CodigoLabel = New System.Windows.Forms.Label()
        DescricaoLabel1 = New System.Windows.Forms.Label()
        MdCalculoLabel1 = New System.Windows.Forms.Label()
        TipoTRLabel = New System.Windows.Forms.Label()
        ModificadoLabel2 = New System.Windows.Forms.Label()
        Espessura_MinLabel = New System.Windows.Forms.Label()
        Espessura_MaxLabel = New System.Windows.Forms.Label()
        ValorLabel = New System.Windows.Forms.Label()
        CategoriaLabel = New System.Windows.Forms.Label()
        CType(Me.TBPRECOS_CBBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBPRECOS_CBBindingNavigator.SuspendLayout()
        CType(Me.TBPRECOS_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBPRECOS_CBDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxMenu.SuspendLayout()
        CType(Me.TBPRECOS_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBPRECOS_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxMenuAlteraPrecos.SuspendLayout()
        CType(Me.MODO_CALCULOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.New_Transform_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NEW_TRANSFORM_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NEW_TRANSFORM_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.New_Transform_CBDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpArestaOmissao.SuspendLayout()
        CType(Me.NumArestaAltura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumArestaLargura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumArestaMMV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumArestaMMV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumArestaMMV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_TRANSFORMBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IDLabel
        '
        resources.ApplyResources(IDLabel, "IDLabel")
        IDLabel.Name = "IDLabel"
        '
        'DescricaoLabel
        '
        resources.ApplyResources(DescricaoLabel, "DescricaoLabel")
        DescricaoLabel.BackColor = System.Drawing.Color.Transparent
        DescricaoLabel.Name = "DescricaoLabel"
        '
        'Data_CriacaoLabel
        '
        resources.ApplyResources(Data_CriacaoLabel, "Data_CriacaoLabel")
        Data_CriacaoLabel.BackColor = System.Drawing.Color.Transparent
        Data_CriacaoLabel.Name = "Data_CriacaoLabel"
        '
        'ModificadoLabel
        '
        resources.ApplyResources(ModificadoLabel, "ModificadoLabel")
        ModificadoLabel.BackColor = System.Drawing.Color.Transparent
        ModificadoLabel.Name = "ModificadoLabel"
        '
        'IDLabel1
        '
        resources.ApplyResources(IDLabel1, "IDLabel1")
        IDLabel1.Name = "IDLabel1"
        '
        'Id_CBLabel
        '
        resources.ApplyResources(Id_CBLabel, "Id_CBLabel")
        Id_CBLabel.Name = "Id_CBLabel"
        '
        'CodProdutoLabel
        '
        resources.ApplyResources(CodProdutoLabel, "CodProdutoLabel")
        CodProdutoLabel.Name = "CodProdutoLabel"
        '
        'PrecoLabel
        '
        resources.ApplyResources(PrecoLabel, "PrecoLabel")
        PrecoLabel.BackColor = System.Drawing.Color.Transparent
        PrecoLabel.Name = "PrecoLabel"
        '
        'Preco_DuploLabel
        '
        resources.ApplyResources(Preco_DuploLabel, "Preco_DuploLabel")
        Preco_DuploLabel.BackColor = System.Drawing.Color.Transparent
        Preco_DuploLabel.Name = "Preco_DuploLabel"
        '
        'Preco_TriploLabel
        '
        resources.ApplyResources(Preco_TriploLabel, "Preco_TriploLabel")
        Preco_TriploLabel.BackColor = System.Drawing.Color.Transparent
        Preco_TriploLabel.Name = "Preco_TriploLabel"
        '
        'ModificadoLabel1
        '
        resources.ApplyResources(ModificadoLabel1, "ModificadoLabel1")
        ModificadoLabel1.BackColor = System.Drawing.Color.Transparent
        ModificadoLabel1.Name = "ModificadoLabel1"
        '
        'MdCalculoLabel
        '
        resources.ApplyResources(MdCalculoLabel, "MdCalculoLabel")
        MdCalculoLabel.BackColor = System.Drawing.Color.Transparent
        MdCalculoLabel.Name = "MdCalculoLabel"
        '
        'Label4
        '
        resources.ApplyResources(Label4, "Label4")
        Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Label5, "Label5")
        Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Label6, "Label6")
        Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Label7, "Label7")
        Label7.Name = "Label7"
        '
        'Vd_Triplo_BaseLabel
        '
        resources.ApplyResources(Vd_Triplo_BaseLabel, "Vd_Triplo_BaseLabel")
        Vd_Triplo_BaseLabel.Name = "Vd_Triplo_BaseLabel"
        '
        'Caixa_Trp_BaseLabel
        '
        resources.ApplyResources(Caixa_Trp_BaseLabel, "Caixa_Trp_BaseLabel")
        Caixa_Trp_BaseLabel.Name = "Caixa_Trp_BaseLabel"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'Vd_Trp_Preco_BaseLabel
        '
        resources.ApplyResources(Vd_Trp_Preco_BaseLabel, "Vd_Trp_Preco_BaseLabel")
        Vd_Trp_Preco_BaseLabel.Name = "Vd_Trp_Preco_BaseLabel"
        '
        'Label8
        '
        resources.ApplyResources(Label8, "Label8")
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Label9, "Label9")
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Label10, "Label10")
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Label11, "Label11")
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Name = "Label11"
        '
        'IDLabel2
        '
        resources.ApplyResources(IDLabel2, "IDLabel2")
        IDLabel2.Name = "IDLabel2"
        '
        'CodigoLabel
        '
        resources.ApplyResources(CodigoLabel, "CodigoLabel")
        CodigoLabel.Name = "CodigoLabel"
        '
        'DescricaoLabel1
        '
        resources.ApplyResources(DescricaoLabel1, "DescricaoLabel1")
        DescricaoLabel1.Name = "DescricaoLabel1"
        '
        'MdCalculoLabel1
        '
        resources.ApplyResources(MdCalculoLabel1, "MdCalculoLabel1")
        MdCalculoLabel1.Name = "MdCalculoLabel1"
        '
        'TipoTRLabel
        '
        resources.ApplyResources(TipoTRLabel, "TipoTRLabel")
        TipoTRLabel.Name = "TipoTRLabel"
        '
        'ModificadoLabel2
        '
        resources.ApplyResources(ModificadoLabel2, "ModificadoLabel2")
        ModificadoLabel2.Name = "ModificadoLabel2"
        '
        'Espessura_MinLabel
        '
        resources.ApplyResources(Espessura_MinLabel, "Espessura_MinLabel")
        Espessura_MinLabel.Name = "Espessura_MinLabel"
        '
        'Espessura_MaxLabel
        '
        resources.ApplyResources(Espessura_MaxLabel, "Espessura_MaxLabel")
        Espessura_MaxLabel.Name = "Espessura_MaxLabel"
        '
        'ValorLabel
        '
        resources.ApplyResources(ValorLabel, "ValorLabel")
        ValorLabel.Name = "ValorLabel"
        '
        'CategoriaLabel
        '
        resources.ApplyResources(CategoriaLabel, "CategoriaLabel")
        CategoriaLabel.Name = "CategoriaLabel"
        '
        'TBPRECOS_CBBindingNavigator
        '
        Me.TBPRECOS_CBBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TBPRECOS_CBBindingNavigator.AllowMerge = False
        resources.ApplyResources(Me.TBPRECOS_CBBindingNavigator, "TBPRECOS_CBBindingNavigator")
        Me.TBPRECOS_CBBindingNavigator.BindingSource = Me.TBPRECOS_CBBindingSource
        Me.TBPRECOS_CBBindingNavigator.CountItem = Nothing
        Me.TBPRECOS_CBBindingNavigator.DeleteItem = Nothing
        Me.TBPRECOS_CBBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TBPRECOS_CBBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TBPRECOS_CBBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.ToolStripButton1, Me.TBPRECOS_CBBindingNavigatorSaveItem, Me.ToolStripDropDownButton1, Me.ToolStripButton3, Me.ToolStripDropDownButton2, Me.ToolStripSeparator1, Me.ToolStripButton4})
        Me.TBPRECOS_CBBindingNavigator.MoveFirstItem = Nothing
        Me.TBPRECOS_CBBindingNavigator.MoveLastItem = Nothing
        Me.TBPRECOS_CBBindingNavigator.MoveNextItem = Nothing
        Me.TBPRECOS_CBBindingNavigator.MovePreviousItem = Nothing
        Me.TBPRECOS_CBBindingNavigator.Name = "TBPRECOS_CBBindingNavigator"
        Me.TBPRECOS_CBBindingNavigator.PositionItem = Nothing
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        '
        'TBPRECOS_CBBindingSource
        '
        Me.TBPRECOS_CBBindingSource.DataMember = "TBPRECOS_CB"
        Me.TBPRECOS_CBBindingSource.DataSource = Me.BrirobexDataset
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'TBPRECOS_CBBindingNavigatorSaveItem
        '
        Me.TBPRECOS_CBBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBPRECOS_CBBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.TBPRECOS_CBBindingNavigatorSaveItem.Name = "TBPRECOS_CBBindingNavigatorSaveItem"
        resources.ApplyResources(Me.TBPRECOS_CBBindingNavigatorSaveItem, "TBPRECOS_CBBindingNavigatorSaveItem")
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComLogotipoToolStripMenuItem, Me.SemLogotipoToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ComLogotipoToolStripMenuItem
        '
        Me.ComLogotipoToolStripMenuItem.Name = "ComLogotipoToolStripMenuItem"
        resources.ApplyResources(Me.ComLogotipoToolStripMenuItem, "ComLogotipoToolStripMenuItem")
        '
        'SemLogotipoToolStripMenuItem
        '
        Me.SemLogotipoToolStripMenuItem.Name = "SemLogotipoToolStripMenuItem"
        resources.ApplyResources(Me.SemLogotipoToolStripMenuItem, "SemLogotipoToolStripMenuItem")
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.reload
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AumentarNoPreçoToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = My.Resources.Resources.dollar
        resources.ApplyResources(Me.ToolStripDropDownButton2, "ToolStripDropDownButton2")
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        '
        'AumentarNoPreçoToolStripMenuItem
        '
        Me.AumentarNoPreçoToolStripMenuItem.Name = "AumentarNoPreçoToolStripMenuItem"
        resources.ApplyResources(Me.AumentarNoPreçoToolStripMenuItem, "AumentarNoPreçoToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.cancel
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'TBPRECOS_CBDataGridView
        '
        Me.TBPRECOS_CBDataGridView.AllowUserToAddRows = False
        Me.TBPRECOS_CBDataGridView.AllowUserToDeleteRows = False
        Me.TBPRECOS_CBDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Beige
        Me.TBPRECOS_CBDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.TBPRECOS_CBDataGridView, "TBPRECOS_CBDataGridView")
        Me.TBPRECOS_CBDataGridView.AutoGenerateColumns = False
        Me.TBPRECOS_CBDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.TBPRECOS_CBDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TBPRECOS_CBDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2})
        Me.TBPRECOS_CBDataGridView.ContextMenuStrip = Me.ctxMenu
        Me.TBPRECOS_CBDataGridView.DataSource = Me.TBPRECOS_CBBindingSource
        Me.TBPRECOS_CBDataGridView.Name = "TBPRECOS_CBDataGridView"
        Me.TBPRECOS_CBDataGridView.ReadOnly = True
        Me.TBPRECOS_CBDataGridView.RowHeadersVisible = False
        Me.TBPRECOS_CBDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'ctxMenu
        '
        Me.ctxMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DuplicarTabelaToolStripMenuItem, Me.ToolStripMenuItem1, Me.ApagarTabelaToolStripMenuItem})
        Me.ctxMenu.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ctxMenu, "ctxMenu")
        '
        'DuplicarTabelaToolStripMenuItem
        '
        Me.DuplicarTabelaToolStripMenuItem.Image = My.Resources.Resources.db_add
        Me.DuplicarTabelaToolStripMenuItem.Name = "DuplicarTabelaToolStripMenuItem"
        resources.ApplyResources(Me.DuplicarTabelaToolStripMenuItem, "DuplicarTabelaToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ApagarTabelaToolStripMenuItem
        '
        Me.ApagarTabelaToolStripMenuItem.Image = My.Resources.Resources.edit_remove
        Me.ApagarTabelaToolStripMenuItem.Name = "ApagarTabelaToolStripMenuItem"
        resources.ApplyResources(Me.ApagarTabelaToolStripMenuItem, "ApagarTabelaToolStripMenuItem")
        '
        'TBPRECOS_LNBindingSource
        '
        Me.TBPRECOS_LNBindingSource.DataMember = "FK_TBPRECOS_LN_TBPRECOS_CB"
        Me.TBPRECOS_LNBindingSource.DataSource = Me.TBPRECOS_CBBindingSource
        '
        'TBPRECOS_LNDataGridView
        '
        Me.TBPRECOS_LNDataGridView.AllowUserToAddRows = False
        Me.TBPRECOS_LNDataGridView.AllowUserToDeleteRows = False
        Me.TBPRECOS_LNDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Beige
        Me.TBPRECOS_LNDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.TBPRECOS_LNDataGridView.AutoGenerateColumns = False
        Me.TBPRECOS_LNDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.TBPRECOS_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TBPRECOS_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.TBPRECOS_LNDataGridView.DataSource = Me.TBPRECOS_LNBindingSource
        resources.ApplyResources(Me.TBPRECOS_LNDataGridView, "TBPRECOS_LNDataGridView")
        Me.TBPRECOS_LNDataGridView.Name = "TBPRECOS_LNDataGridView"
        Me.TBPRECOS_LNDataGridView.ReadOnly = True
        Me.TBPRECOS_LNDataGridView.RowHeadersVisible = False
        Me.TBPRECOS_LNDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CodProduto"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Preco"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Preco_Duplo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Preco_Triplo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'TreeView1
        '
        resources.ApplyResources(Me.TreeView1, "TreeView1")
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.ContextMenuStrip = Me.ctxMenuAlteraPrecos
        Me.TreeView1.Name = "TreeView1"
        '
        'ctxMenuAlteraPrecos
        '
        Me.ctxMenuAlteraPrecos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlterarPreçoToolStripMenuItem, Me.AlterarPreçoDuploToolStripMenuItem, Me.AlterarPreçoTriploToolStripMenuItem, Me.AlterarPreçoChapaToolStripMenuItem})
        Me.ctxMenuAlteraPrecos.Name = "ctxMenuAlteraPrecos"
        resources.ApplyResources(Me.ctxMenuAlteraPrecos, "ctxMenuAlteraPrecos")
        '
        'AlterarPreçoToolStripMenuItem
        '
        Me.AlterarPreçoToolStripMenuItem.Name = "AlterarPreçoToolStripMenuItem"
        resources.ApplyResources(Me.AlterarPreçoToolStripMenuItem, "AlterarPreçoToolStripMenuItem")
        '
        'AlterarPreçoDuploToolStripMenuItem
        '
        Me.AlterarPreçoDuploToolStripMenuItem.Name = "AlterarPreçoDuploToolStripMenuItem"
        resources.ApplyResources(Me.AlterarPreçoDuploToolStripMenuItem, "AlterarPreçoDuploToolStripMenuItem")
        '
        'AlterarPreçoTriploToolStripMenuItem
        '
        Me.AlterarPreçoTriploToolStripMenuItem.Name = "AlterarPreçoTriploToolStripMenuItem"
        resources.ApplyResources(Me.AlterarPreçoTriploToolStripMenuItem, "AlterarPreçoTriploToolStripMenuItem")
        '
        'AlterarPreçoChapaToolStripMenuItem
        '
        Me.AlterarPreçoChapaToolStripMenuItem.Name = "AlterarPreçoChapaToolStripMenuItem"
        resources.ApplyResources(Me.AlterarPreçoChapaToolStripMenuItem, "AlterarPreçoChapaToolStripMenuItem")
        '
        'IDTextBox
        '
        Me.IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "ID", True))
        resources.ApplyResources(Me.IDTextBox, "IDTextBox")
        Me.IDTextBox.Name = "IDTextBox"
        Me.IDTextBox.ReadOnly = True
        '
        'DescricaoTextBox
        '
        Me.DescricaoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Descricao", True))
        resources.ApplyResources(Me.DescricaoTextBox, "DescricaoTextBox")
        Me.DescricaoTextBox.Name = "DescricaoTextBox"
        '
        'Data_CriacaoDateTimePicker
        '
        Me.Data_CriacaoDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TBPRECOS_CBBindingSource, "Data_Criacao", True))
        resources.ApplyResources(Me.Data_CriacaoDateTimePicker, "Data_CriacaoDateTimePicker")
        Me.Data_CriacaoDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Data_CriacaoDateTimePicker.Name = "Data_CriacaoDateTimePicker"
        '
        'ModificadoTextBox
        '
        Me.ModificadoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Modificado", True))
        resources.ApplyResources(Me.ModificadoTextBox, "ModificadoTextBox")
        Me.ModificadoTextBox.Name = "ModificadoTextBox"
        Me.ModificadoTextBox.ReadOnly = True
        '
        'ActivaCheckBox
        '
        Me.ActivaCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ActivaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.TBPRECOS_CBBindingSource, "Activa", True))
        resources.ApplyResources(Me.ActivaCheckBox, "ActivaCheckBox")
        Me.ActivaCheckBox.Name = "ActivaCheckBox"
        Me.ActivaCheckBox.UseVisualStyleBackColor = False
        '
        'IDTextBox1
        '
        Me.IDTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "ID", True))
        resources.ApplyResources(Me.IDTextBox1, "IDTextBox1")
        Me.IDTextBox1.Name = "IDTextBox1"
        Me.IDTextBox1.ReadOnly = True
        '
        'Id_CBTextBox
        '
        Me.Id_CBTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "Id_CB", True))
        resources.ApplyResources(Me.Id_CBTextBox, "Id_CBTextBox")
        Me.Id_CBTextBox.Name = "Id_CBTextBox"
        Me.Id_CBTextBox.ReadOnly = True
        '
        'CodProdutoTextBox
        '
        Me.CodProdutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "CodProduto", True))
        resources.ApplyResources(Me.CodProdutoTextBox, "CodProdutoTextBox")
        Me.CodProdutoTextBox.Name = "CodProdutoTextBox"
        Me.CodProdutoTextBox.ReadOnly = True
        '
        'PrecoTextBox
        '
        resources.ApplyResources(Me.PrecoTextBox, "PrecoTextBox")
        Me.PrecoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "Preco", True))
        Me.PrecoTextBox.Name = "PrecoTextBox"
        '
        'Preco_DuploTextBox
        '
        resources.ApplyResources(Me.Preco_DuploTextBox, "Preco_DuploTextBox")
        Me.Preco_DuploTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "Preco_Duplo", True))
        Me.Preco_DuploTextBox.Name = "Preco_DuploTextBox"
        '
        'Preco_TriploTextBox
        '
        resources.ApplyResources(Me.Preco_TriploTextBox, "Preco_TriploTextBox")
        Me.Preco_TriploTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "Preco_Triplo", True))
        Me.Preco_TriploTextBox.Name = "Preco_TriploTextBox"
        '
        'ModificadoTextBox1
        '
        resources.ApplyResources(Me.ModificadoTextBox1, "ModificadoTextBox1")
        Me.ModificadoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "Modificado", True))
        Me.ModificadoTextBox1.Name = "ModificadoTextBox1"
        Me.ModificadoTextBox1.ReadOnly = True
        '
        'MdCalculoComboBox
        '
        resources.ApplyResources(Me.MdCalculoComboBox, "MdCalculoComboBox")
        Me.MdCalculoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TBPRECOS_LNBindingSource, "MdCalculo", True))
        Me.MdCalculoComboBox.DataSource = Me.MODO_CALCULOBindingSource
        Me.MdCalculoComboBox.DisplayMember = "Descricao"
        Me.MdCalculoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MdCalculoComboBox.FormattingEnabled = True
        Me.MdCalculoComboBox.Name = "MdCalculoComboBox"
        Me.MdCalculoComboBox.ValueMember = "Cod_Modo"
        '
        'MODO_CALCULOBindingSource
        '
        Me.MODO_CALCULOBindingSource.DataMember = "MODO_CALCULO"
        Me.MODO_CALCULOBindingSource.DataSource = Me.BrirobexDataset
        '
        'TBPRECOS_CBTableAdapter
        '
        Me.TBPRECOS_CBTableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.CLIENTESTableAdapter = Nothing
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
        Me.TableAdapterManager.MODO_CALCULOTableAdapter = Me.MODO_CALCULOTableAdapter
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
        Me.TableAdapterManager.TBPRECOS_CBTableAdapter = Me.TBPRECOS_CBTableAdapter
        Me.TableAdapterManager.TBPRECOS_LNTableAdapter = Me.TBPRECOS_LNTableAdapter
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
        '
        'MODO_CALCULOTableAdapter
        '
        Me.MODO_CALCULOTableAdapter.ClearBeforeFill = True
        '
        'TBPRECOS_LNTableAdapter
        '
        Me.TBPRECOS_LNTableAdapter.ClearBeforeFill = True
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Label4)
        Me.GroupBox7.Controls.Add(Label5)
        Me.GroupBox7.Controls.Add(Label6)
        Me.GroupBox7.Controls.Add(Label7)
        Me.GroupBox7.Controls.Add(Me.Vd_Duplo_BaseComboBox)
        Me.GroupBox7.Controls.Add(Me.Caixa_baseComboBox)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Vd_Duplo_Preco_BaseTextBox)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Vd_Duplo_BaseComboBox
        '
        Me.Vd_Duplo_BaseComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Vd_Duplo_BaseComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Vd_Duplo_Base", True))
        resources.ApplyResources(Me.Vd_Duplo_BaseComboBox, "Vd_Duplo_BaseComboBox")
        Me.Vd_Duplo_BaseComboBox.FormattingEnabled = True
        Me.Vd_Duplo_BaseComboBox.Name = "Vd_Duplo_BaseComboBox"
        '
        'Caixa_baseComboBox
        '
        Me.Caixa_baseComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Caixa_baseComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Caixa_base", True))
        resources.ApplyResources(Me.Caixa_baseComboBox, "Caixa_baseComboBox")
        Me.Caixa_baseComboBox.FormattingEnabled = True
        Me.Caixa_baseComboBox.Name = "Caixa_baseComboBox"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Name = "Label13"
        '
        'Vd_Duplo_Preco_BaseTextBox
        '
        Me.Vd_Duplo_Preco_BaseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Vd_Duplo_Preco_Base", True))
        resources.ApplyResources(Me.Vd_Duplo_Preco_BaseTextBox, "Vd_Duplo_Preco_BaseTextBox")
        Me.Vd_Duplo_Preco_BaseTextBox.Name = "Vd_Duplo_Preco_BaseTextBox"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Vd_Triplo_BaseComboBox)
        Me.GroupBox1.Controls.Add(Vd_Triplo_BaseLabel)
        Me.GroupBox1.Controls.Add(Me.Caixa_Trp_BaseComboBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Caixa_Trp_BaseLabel)
        Me.GroupBox1.Controls.Add(Label2)
        Me.GroupBox1.Controls.Add(Me.Vd_Trp_Preco_BaseTextBox)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Vd_Trp_Preco_BaseLabel)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Vd_Triplo_BaseComboBox
        '
        Me.Vd_Triplo_BaseComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Vd_Triplo_BaseComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Vd_Triplo_BaseComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Vd_Triplo_Base", True))
        Me.Vd_Triplo_BaseComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Vd_Triplo_BaseComboBox, "Vd_Triplo_BaseComboBox")
        Me.Vd_Triplo_BaseComboBox.Name = "Vd_Triplo_BaseComboBox"
        '
        'Caixa_Trp_BaseComboBox
        '
        Me.Caixa_Trp_BaseComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Caixa_Trp_BaseComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Caixa_Trp_base", True))
        Me.Caixa_Trp_BaseComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Caixa_Trp_BaseComboBox, "Caixa_Trp_BaseComboBox")
        Me.Caixa_Trp_BaseComboBox.Name = "Caixa_Trp_BaseComboBox"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Name = "Label3"
        '
        'Vd_Trp_Preco_BaseTextBox
        '
        Me.Vd_Trp_Preco_BaseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_CBBindingSource, "Vd_Triplo_Preco_Base", True))
        resources.ApplyResources(Me.Vd_Trp_Preco_BaseTextBox, "Vd_Trp_Preco_BaseTextBox")
        Me.Vd_Trp_Preco_BaseTextBox.Name = "Vd_Trp_Preco_BaseTextBox"
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        '
        'PRODUTOSBindingSource
        '
        Me.PRODUTOSBindingSource.DataMember = "PRODUTOS"
        Me.PRODUTOSBindingSource.DataSource = Me.BrirobexDataset
        '
        'PRODUTOSTableAdapter
        '
        Me.PRODUTOSTableAdapter.ClearBeforeFill = True
        '
        'txtArtigo
        '
        resources.ApplyResources(Me.txtArtigo, "txtArtigo")
        Me.txtArtigo.Name = "txtArtigo"
        Me.txtArtigo.ReadOnly = True
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "Preco_Chapa", True))
        Me.TextBox2.Name = "TextBox2"
        '
        'DescontoTextBox
        '
        resources.ApplyResources(Me.DescontoTextBox, "DescontoTextBox")
        Me.DescontoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TBPRECOS_LNBindingSource, "DESCONTO", True))
        Me.DescontoTextBox.Name = "DescontoTextBox"
        '
        'SuperTabControl1
        '
        resources.ApplyResources(Me.SuperTabControl1, "SuperTabControl1")
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.ToolStrip1)
        Me.SuperTabControlPanel1.Controls.Add(Me.TreeView1)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtArtigo)
        Me.SuperTabControlPanel1.Controls.Add(MdCalculoLabel)
        Me.SuperTabControlPanel1.Controls.Add(Me.Preco_TriploTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Label11)
        Me.SuperTabControlPanel1.Controls.Add(IDLabel1)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupBox1)
        Me.SuperTabControlPanel1.Controls.Add(Me.IDTextBox1)
        Me.SuperTabControlPanel1.Controls.Add(Preco_TriploLabel)
        Me.SuperTabControlPanel1.Controls.Add(Id_CBLabel)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupBox7)
        Me.SuperTabControlPanel1.Controls.Add(Me.Id_CBTextBox)
        Me.SuperTabControlPanel1.Controls.Add(CodProdutoLabel)
        Me.SuperTabControlPanel1.Controls.Add(Me.DescontoTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Me.CodProdutoTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Me.Preco_DuploTextBox)
        Me.SuperTabControlPanel1.Controls.Add(IDLabel)
        Me.SuperTabControlPanel1.Controls.Add(Label10)
        Me.SuperTabControlPanel1.Controls.Add(Me.IDTextBox)
        Me.SuperTabControlPanel1.Controls.Add(ModificadoLabel1)
        Me.SuperTabControlPanel1.Controls.Add(Preco_DuploLabel)
        Me.SuperTabControlPanel1.Controls.Add(Me.ModificadoTextBox1)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBox2)
        Me.SuperTabControlPanel1.Controls.Add(PrecoLabel)
        Me.SuperTabControlPanel1.Controls.Add(Label8)
        Me.SuperTabControlPanel1.Controls.Add(Me.TBPRECOS_LNDataGridView)
        Me.SuperTabControlPanel1.Controls.Add(Me.PrecoTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Me.MdCalculoComboBox)
        Me.SuperTabControlPanel1.Controls.Add(Label9)
        Me.SuperTabControlPanel1.Controls.Add(DescricaoLabel)
        Me.SuperTabControlPanel1.Controls.Add(Me.ActivaCheckBox)
        Me.SuperTabControlPanel1.Controls.Add(ModificadoLabel)
        Me.SuperTabControlPanel1.Controls.Add(Me.ModificadoTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Me.DescricaoTextBox)
        Me.SuperTabControlPanel1.Controls.Add(Me.Data_CriacaoDateTimePicker)
        Me.SuperTabControlPanel1.Controls.Add(Data_CriacaoLabel)
        resources.ApplyResources(Me.SuperTabControlPanel1, "SuperTabControlPanel1")
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripTextBox1})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Image = My.Resources.Resources.find1
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        resources.ApplyResources(Me.SuperTabItem1, "SuperTabItem1")
        '
        'SuperTabControlPanel2
        '
        resources.ApplyResources(Me.SuperTabControlPanel2, "SuperTabControlPanel2")
        Me.SuperTabControlPanel2.Controls.Add(Me.Panel1)
        Me.SuperTabControlPanel2.Controls.Add(Me.TreeView2)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupPanel2)
        Me.Panel1.Controls.Add(Me.GroupPanel1)
        Me.Panel1.Name = "Panel1"
        '
        'GroupPanel2
        '
        resources.ApplyResources(Me.GroupPanel2, "GroupPanel2")
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.Bar2)
        Me.GroupPanel2.Controls.Add(Me.New_Transform_LNDataGridView)
        Me.GroupPanel2.Controls.Add(Me.ValorTextBox)
        Me.GroupPanel2.Controls.Add(Me.DescricaoTextBox2)
        Me.GroupPanel2.Controls.Add(Espessura_MinLabel)
        Me.GroupPanel2.Controls.Add(Me.CodProdutoTextBox1)
        Me.GroupPanel2.Controls.Add(Me.Espessura_MinTextBox)
        Me.GroupPanel2.Controls.Add(Espessura_MaxLabel)
        Me.GroupPanel2.Controls.Add(Me.ID_TB_PrecosTextBox1)
        Me.GroupPanel2.Controls.Add(Me.Espessura_MaxTextBox)
        Me.GroupPanel2.Controls.Add(ValorLabel)
        Me.GroupPanel2.Controls.Add(Me.IDTextBox3)
        Me.GroupPanel2.Controls.Add(Me.CodigoCBTextBox)
        Me.GroupPanel2.Controls.Add(Me.CategoriaComboBox)
        Me.GroupPanel2.Controls.Add(CategoriaLabel)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'Bar2
        '
        Me.Bar2.AntiAlias = True
        resources.ApplyResources(Me.Bar2, "Bar2")
        Me.Bar2.IsMaximized = False
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7, Me.ButtonItem8})
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Stretch = True
        Me.Bar2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Bar2.TabStop = False
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Image = My.Resources.Resources.add_16
        Me.ButtonItem5.Name = "ButtonItem5"
        resources.ApplyResources(Me.ButtonItem5, "ButtonItem5")
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Image = My.Resources.Resources.delete_16
        Me.ButtonItem6.Name = "ButtonItem6"
        resources.ApplyResources(Me.ButtonItem6, "ButtonItem6")
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Image = My.Resources.Resources.save_16
        Me.ButtonItem7.Name = "ButtonItem7"
        resources.ApplyResources(Me.ButtonItem7, "ButtonItem7")
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Image = My.Resources.Resources.cancel_16
        Me.ButtonItem8.Name = "ButtonItem8"
        resources.ApplyResources(Me.ButtonItem8, "ButtonItem8")
        '
        'New_Transform_LNDataGridView
        '
        Me.New_Transform_LNDataGridView.AllowUserToAddRows = False
        Me.New_Transform_LNDataGridView.AllowUserToDeleteRows = False
        Me.New_Transform_LNDataGridView.AutoGenerateColumns = False
        Me.New_Transform_LNDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.New_Transform_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.New_Transform_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn1, Me.CodigoCBDataGridViewTextBoxColumn, Me.EspessuraMinDataGridViewTextBoxColumn, Me.EspessuraMaxDataGridViewTextBoxColumn, Me.ValorDataGridViewTextBoxColumn, Me.DescricaoDataGridViewTextBoxColumn1, Me.CodProdutoDataGridViewTextBoxColumn, Me.IDTBPrecosDataGridViewTextBoxColumn1, Me.Categoria})
        Me.New_Transform_LNDataGridView.DataSource = Me.NEW_TRANSFORM_LNBindingSource
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.New_Transform_LNDataGridView.DefaultCellStyle = DataGridViewCellStyle6
        Me.New_Transform_LNDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        resources.ApplyResources(Me.New_Transform_LNDataGridView, "New_Transform_LNDataGridView")
        Me.New_Transform_LNDataGridView.Name = "New_Transform_LNDataGridView"
        Me.New_Transform_LNDataGridView.ReadOnly = True
        Me.New_Transform_LNDataGridView.RowHeadersVisible = False
        Me.New_Transform_LNDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'IDDataGridViewTextBoxColumn1
        '
        Me.IDDataGridViewTextBoxColumn1.DataPropertyName = "ID"
        resources.ApplyResources(Me.IDDataGridViewTextBoxColumn1, "IDDataGridViewTextBoxColumn1")
        Me.IDDataGridViewTextBoxColumn1.Name = "IDDataGridViewTextBoxColumn1"
        Me.IDDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'CodigoCBDataGridViewTextBoxColumn
        '
        Me.CodigoCBDataGridViewTextBoxColumn.DataPropertyName = "CodigoCB"
        resources.ApplyResources(Me.CodigoCBDataGridViewTextBoxColumn, "CodigoCBDataGridViewTextBoxColumn")
        Me.CodigoCBDataGridViewTextBoxColumn.Name = "CodigoCBDataGridViewTextBoxColumn"
        Me.CodigoCBDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EspessuraMinDataGridViewTextBoxColumn
        '
        Me.EspessuraMinDataGridViewTextBoxColumn.DataPropertyName = "Espessura_Min"
        resources.ApplyResources(Me.EspessuraMinDataGridViewTextBoxColumn, "EspessuraMinDataGridViewTextBoxColumn")
        Me.EspessuraMinDataGridViewTextBoxColumn.Name = "EspessuraMinDataGridViewTextBoxColumn"
        Me.EspessuraMinDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EspessuraMaxDataGridViewTextBoxColumn
        '
        Me.EspessuraMaxDataGridViewTextBoxColumn.DataPropertyName = "Espessura_Max"
        resources.ApplyResources(Me.EspessuraMaxDataGridViewTextBoxColumn, "EspessuraMaxDataGridViewTextBoxColumn")
        Me.EspessuraMaxDataGridViewTextBoxColumn.Name = "EspessuraMaxDataGridViewTextBoxColumn"
        Me.EspessuraMaxDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ValorDataGridViewTextBoxColumn
        '
        Me.ValorDataGridViewTextBoxColumn.DataPropertyName = "Valor"
        resources.ApplyResources(Me.ValorDataGridViewTextBoxColumn, "ValorDataGridViewTextBoxColumn")
        Me.ValorDataGridViewTextBoxColumn.Name = "ValorDataGridViewTextBoxColumn"
        Me.ValorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescricaoDataGridViewTextBoxColumn1
        '
        Me.DescricaoDataGridViewTextBoxColumn1.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DescricaoDataGridViewTextBoxColumn1, "DescricaoDataGridViewTextBoxColumn1")
        Me.DescricaoDataGridViewTextBoxColumn1.Name = "DescricaoDataGridViewTextBoxColumn1"
        Me.DescricaoDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'CodProdutoDataGridViewTextBoxColumn
        '
        Me.CodProdutoDataGridViewTextBoxColumn.DataPropertyName = "CodProduto"
        resources.ApplyResources(Me.CodProdutoDataGridViewTextBoxColumn, "CodProdutoDataGridViewTextBoxColumn")
        Me.CodProdutoDataGridViewTextBoxColumn.Name = "CodProdutoDataGridViewTextBoxColumn"
        Me.CodProdutoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IDTBPrecosDataGridViewTextBoxColumn1
        '
        Me.IDTBPrecosDataGridViewTextBoxColumn1.DataPropertyName = "ID_TB_Precos"
        resources.ApplyResources(Me.IDTBPrecosDataGridViewTextBoxColumn1, "IDTBPrecosDataGridViewTextBoxColumn1")
        Me.IDTBPrecosDataGridViewTextBoxColumn1.Name = "IDTBPrecosDataGridViewTextBoxColumn1"
        Me.IDTBPrecosDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Categoria
        '
        Me.Categoria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Categoria.DataPropertyName = "Categoria"
        resources.ApplyResources(Me.Categoria, "Categoria")
        Me.Categoria.Name = "Categoria"
        Me.Categoria.ReadOnly = True
        '
        'NEW_TRANSFORM_LNBindingSource
        '
        Me.NEW_TRANSFORM_LNBindingSource.DataMember = "NEW_TRANSFORM_CB_NEW_TRANSFORM_LN"
        Me.NEW_TRANSFORM_LNBindingSource.DataSource = Me.NEW_TRANSFORM_CBBindingSource
        '
        'NEW_TRANSFORM_CBBindingSource
        '
        Me.NEW_TRANSFORM_CBBindingSource.DataMember = "TBPRECOS_CB_NEW_TRANSFORM_CB"
        Me.NEW_TRANSFORM_CBBindingSource.DataSource = Me.TBPRECOS_CBBindingSource
        '
        'ValorTextBox
        '
        Me.ValorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "Valor", True))
        resources.ApplyResources(Me.ValorTextBox, "ValorTextBox")
        Me.ValorTextBox.Name = "ValorTextBox"
        '
        'DescricaoTextBox2
        '
        Me.DescricaoTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "Descricao", True))
        resources.ApplyResources(Me.DescricaoTextBox2, "DescricaoTextBox2")
        Me.DescricaoTextBox2.Name = "DescricaoTextBox2"
        Me.DescricaoTextBox2.ReadOnly = True
        '
        'CodProdutoTextBox1
        '
        Me.CodProdutoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "CodProduto", True))
        resources.ApplyResources(Me.CodProdutoTextBox1, "CodProdutoTextBox1")
        Me.CodProdutoTextBox1.Name = "CodProdutoTextBox1"
        Me.CodProdutoTextBox1.ReadOnly = True
        '
        'Espessura_MinTextBox
        '
        Me.Espessura_MinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "Espessura_Min", True))
        resources.ApplyResources(Me.Espessura_MinTextBox, "Espessura_MinTextBox")
        Me.Espessura_MinTextBox.Name = "Espessura_MinTextBox"
        '
        'ID_TB_PrecosTextBox1
        '
        Me.ID_TB_PrecosTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "ID_TB_Precos", True))
        resources.ApplyResources(Me.ID_TB_PrecosTextBox1, "ID_TB_PrecosTextBox1")
        Me.ID_TB_PrecosTextBox1.Name = "ID_TB_PrecosTextBox1"
        Me.ID_TB_PrecosTextBox1.ReadOnly = True
        '
        'Espessura_MaxTextBox
        '
        Me.Espessura_MaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "Espessura_Max", True))
        resources.ApplyResources(Me.Espessura_MaxTextBox, "Espessura_MaxTextBox")
        Me.Espessura_MaxTextBox.Name = "Espessura_MaxTextBox"
        '
        'IDTextBox3
        '
        Me.IDTextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "ID", True))
        resources.ApplyResources(Me.IDTextBox3, "IDTextBox3")
        Me.IDTextBox3.Name = "IDTextBox3"
        Me.IDTextBox3.ReadOnly = True
        '
        'CodigoCBTextBox
        '
        Me.CodigoCBTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_LNBindingSource, "CodigoCB", True))
        resources.ApplyResources(Me.CodigoCBTextBox, "CodigoCBTextBox")
        Me.CodigoCBTextBox.Name = "CodigoCBTextBox"
        Me.CodigoCBTextBox.ReadOnly = True
        '
        'CategoriaComboBox
        '
        Me.CategoriaComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.NEW_TRANSFORM_LNBindingSource, "Categoria", True))
        Me.CategoriaComboBox.DataSource = Me.CATEGORIASBindingSource
        Me.CategoriaComboBox.DisplayMember = "Descricao"
        Me.CategoriaComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoriaComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.CategoriaComboBox, "CategoriaComboBox")
        Me.CategoriaComboBox.Name = "CategoriaComboBox"
        Me.CategoriaComboBox.ValueMember = "Descricao"
        '
        'CATEGORIASBindingSource
        '
        Me.CATEGORIASBindingSource.DataMember = "CATEGORIAS"
        Me.CATEGORIASBindingSource.DataSource = Me.BrirobexDataset
        '
        'GroupPanel1
        '
        resources.ApplyResources(Me.GroupPanel1, "GroupPanel1")
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.New_Transform_CBDataGridView)
        Me.GroupPanel1.Controls.Add(Me.GrpArestaOmissao)
        Me.GroupPanel1.Controls.Add(Me.ComboBox2)
        Me.GroupPanel1.Controls.Add(Me.cboModoCalculo_TR)
        Me.GroupPanel1.Controls.Add(Me.Bar1)
        Me.GroupPanel1.Controls.Add(Me.PAgravarCheckBox)
        Me.GroupPanel1.Controls.Add(Me.ModificadoTextBox2)
        Me.GroupPanel1.Controls.Add(ModificadoLabel2)
        Me.GroupPanel1.Controls.Add(TipoTRLabel)
        Me.GroupPanel1.Controls.Add(MdCalculoLabel1)
        Me.GroupPanel1.Controls.Add(Me.DescricaoTextBox1)
        Me.GroupPanel1.Controls.Add(DescricaoLabel1)
        Me.GroupPanel1.Controls.Add(Me.CodigoTextBox)
        Me.GroupPanel1.Controls.Add(CodigoLabel)
        Me.GroupPanel1.Controls.Add(Me.AutomaticoCheckBox)
        Me.GroupPanel1.Controls.Add(Me.Automatico_DPCheckBox)
        Me.GroupPanel1.Controls.Add(IDLabel2)
        Me.GroupPanel1.Controls.Add(Me.IDTextBox2)
        Me.GroupPanel1.Controls.Add(Me.ID_TB_PrecosTextBox)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'New_Transform_CBDataGridView
        '
        Me.New_Transform_CBDataGridView.AllowUserToAddRows = False
        Me.New_Transform_CBDataGridView.AllowUserToDeleteRows = False
        Me.New_Transform_CBDataGridView.AutoGenerateColumns = False
        Me.New_Transform_CBDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.New_Transform_CBDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.New_Transform_CBDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.CodigoDataGridViewTextBoxColumn, Me.DescricaoDataGridViewTextBoxColumn, Me.MdCalculoDataGridViewTextBoxColumn, Me.TipoTRDataGridViewTextBoxColumn, Me.ModificadoDataGridViewTextBoxColumn, Me.AutomaticoDataGridViewCheckBoxColumn, Me.PAgravarDataGridViewCheckBoxColumn, Me.AutomaticoDPDataGridViewCheckBoxColumn, Me.IDTBPrecosDataGridViewTextBoxColumn})
        Me.New_Transform_CBDataGridView.DataSource = Me.NEW_TRANSFORM_CBBindingSource
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.New_Transform_CBDataGridView.DefaultCellStyle = DataGridViewCellStyle7
        Me.New_Transform_CBDataGridView.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        resources.ApplyResources(Me.New_Transform_CBDataGridView, "New_Transform_CBDataGridView")
        Me.New_Transform_CBDataGridView.Name = "New_Transform_CBDataGridView"
        Me.New_Transform_CBDataGridView.ReadOnly = True
        Me.New_Transform_CBDataGridView.RowHeadersVisible = False
        Me.New_Transform_CBDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        resources.ApplyResources(Me.IDDataGridViewTextBoxColumn, "IDDataGridViewTextBoxColumn")
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CodigoDataGridViewTextBoxColumn
        '
        Me.CodigoDataGridViewTextBoxColumn.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.CodigoDataGridViewTextBoxColumn, "CodigoDataGridViewTextBoxColumn")
        Me.CodigoDataGridViewTextBoxColumn.Name = "CodigoDataGridViewTextBoxColumn"
        Me.CodigoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescricaoDataGridViewTextBoxColumn
        '
        Me.DescricaoDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescricaoDataGridViewTextBoxColumn.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DescricaoDataGridViewTextBoxColumn, "DescricaoDataGridViewTextBoxColumn")
        Me.DescricaoDataGridViewTextBoxColumn.Name = "DescricaoDataGridViewTextBoxColumn"
        Me.DescricaoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MdCalculoDataGridViewTextBoxColumn
        '
        Me.MdCalculoDataGridViewTextBoxColumn.DataPropertyName = "MdCalculo"
        resources.ApplyResources(Me.MdCalculoDataGridViewTextBoxColumn, "MdCalculoDataGridViewTextBoxColumn")
        Me.MdCalculoDataGridViewTextBoxColumn.Name = "MdCalculoDataGridViewTextBoxColumn"
        Me.MdCalculoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TipoTRDataGridViewTextBoxColumn
        '
        Me.TipoTRDataGridViewTextBoxColumn.DataPropertyName = "TipoTR"
        resources.ApplyResources(Me.TipoTRDataGridViewTextBoxColumn, "TipoTRDataGridViewTextBoxColumn")
        Me.TipoTRDataGridViewTextBoxColumn.Name = "TipoTRDataGridViewTextBoxColumn"
        Me.TipoTRDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ModificadoDataGridViewTextBoxColumn
        '
        Me.ModificadoDataGridViewTextBoxColumn.DataPropertyName = "Modificado"
        resources.ApplyResources(Me.ModificadoDataGridViewTextBoxColumn, "ModificadoDataGridViewTextBoxColumn")
        Me.ModificadoDataGridViewTextBoxColumn.Name = "ModificadoDataGridViewTextBoxColumn"
        Me.ModificadoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AutomaticoDataGridViewCheckBoxColumn
        '
        Me.AutomaticoDataGridViewCheckBoxColumn.DataPropertyName = "Automatico"
        resources.ApplyResources(Me.AutomaticoDataGridViewCheckBoxColumn, "AutomaticoDataGridViewCheckBoxColumn")
        Me.AutomaticoDataGridViewCheckBoxColumn.Name = "AutomaticoDataGridViewCheckBoxColumn"
        Me.AutomaticoDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'PAgravarDataGridViewCheckBoxColumn
        '
        Me.PAgravarDataGridViewCheckBoxColumn.DataPropertyName = "PAgravar"
        resources.ApplyResources(Me.PAgravarDataGridViewCheckBoxColumn, "PAgravarDataGridViewCheckBoxColumn")
        Me.PAgravarDataGridViewCheckBoxColumn.Name = "PAgravarDataGridViewCheckBoxColumn"
        Me.PAgravarDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'AutomaticoDPDataGridViewCheckBoxColumn
        '
        Me.AutomaticoDPDataGridViewCheckBoxColumn.DataPropertyName = "Automatico_DP"
        resources.ApplyResources(Me.AutomaticoDPDataGridViewCheckBoxColumn, "AutomaticoDPDataGridViewCheckBoxColumn")
        Me.AutomaticoDPDataGridViewCheckBoxColumn.Name = "AutomaticoDPDataGridViewCheckBoxColumn"
        Me.AutomaticoDPDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'IDTBPrecosDataGridViewTextBoxColumn
        '
        Me.IDTBPrecosDataGridViewTextBoxColumn.DataPropertyName = "ID_TB_Precos"
        resources.ApplyResources(Me.IDTBPrecosDataGridViewTextBoxColumn, "IDTBPrecosDataGridViewTextBoxColumn")
        Me.IDTBPrecosDataGridViewTextBoxColumn.Name = "IDTBPrecosDataGridViewTextBoxColumn"
        Me.IDTBPrecosDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GrpArestaOmissao
        '
        Me.GrpArestaOmissao.Controls.Add(Me.ChkArestaOmissao)
        Me.GrpArestaOmissao.Controls.Add(Me.Label16)
        Me.GrpArestaOmissao.Controls.Add(Me.Label15)
        Me.GrpArestaOmissao.Controls.Add(Me.Label14)
        Me.GrpArestaOmissao.Controls.Add(Me.Label12)
        Me.GrpArestaOmissao.Controls.Add(Me.Label1)
        Me.GrpArestaOmissao.Controls.Add(Me.NumArestaAltura)
        Me.GrpArestaOmissao.Controls.Add(Me.NumArestaLargura)
        Me.GrpArestaOmissao.Controls.Add(Me.NumArestaMMV3)
        Me.GrpArestaOmissao.Controls.Add(Me.NumArestaMMV2)
        Me.GrpArestaOmissao.Controls.Add(Me.NumArestaMMV1)
        resources.ApplyResources(Me.GrpArestaOmissao, "GrpArestaOmissao")
        Me.GrpArestaOmissao.Name = "GrpArestaOmissao"
        Me.GrpArestaOmissao.TabStop = False
        '
        'ChkArestaOmissao
        '
        resources.ApplyResources(Me.ChkArestaOmissao, "ChkArestaOmissao")
        Me.ChkArestaOmissao.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.NEW_TRANSFORM_CBBindingSource, "HasArestasOmissao", True))
        Me.ChkArestaOmissao.Name = "ChkArestaOmissao"
        Me.ChkArestaOmissao.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'NumArestaAltura
        '
        Me.NumArestaAltura.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.NEW_TRANSFORM_CBBindingSource, "NArestasAlt", True))
        resources.ApplyResources(Me.NumArestaAltura, "NumArestaAltura")
        Me.NumArestaAltura.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumArestaAltura.Name = "NumArestaAltura"
        '
        'NumArestaLargura
        '
        Me.NumArestaLargura.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.NEW_TRANSFORM_CBBindingSource, "NArestasLarg", True))
        resources.ApplyResources(Me.NumArestaLargura, "NumArestaLargura")
        Me.NumArestaLargura.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumArestaLargura.Name = "NumArestaLargura"
        '
        'NumArestaMMV3
        '
        Me.NumArestaMMV3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.NEW_TRANSFORM_CBBindingSource, "ArestaMM_3", True))
        resources.ApplyResources(Me.NumArestaMMV3, "NumArestaMMV3")
        Me.NumArestaMMV3.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumArestaMMV3.Name = "NumArestaMMV3"
        '
        'NumArestaMMV2
        '
        Me.NumArestaMMV2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.NEW_TRANSFORM_CBBindingSource, "ArestaMM_2", True))
        resources.ApplyResources(Me.NumArestaMMV2, "NumArestaMMV2")
        Me.NumArestaMMV2.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumArestaMMV2.Name = "NumArestaMMV2"
        '
        'NumArestaMMV1
        '
        Me.NumArestaMMV1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.NEW_TRANSFORM_CBBindingSource, "ArestaMM", True))
        resources.ApplyResources(Me.NumArestaMMV1, "NumArestaMMV1")
        Me.NumArestaMMV1.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumArestaMMV1.Name = "NumArestaMMV1"
        '
        'ComboBox2
        '
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.NEW_TRANSFORM_CBBindingSource, "TipoTR", True))
        Me.ComboBox2.DataSource = Me.TIPOS_TRANSFORMBindingSource
        Me.ComboBox2.DisplayMember = "Codigo"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.ValueMember = "Codigo"
        '
        'TIPOS_TRANSFORMBindingSource
        '
        Me.TIPOS_TRANSFORMBindingSource.DataMember = "TIPOS_TRANSFORM"
        Me.TIPOS_TRANSFORMBindingSource.DataSource = Me.BrirobexDataset
        '
        'cboModoCalculo_TR
        '
        resources.ApplyResources(Me.cboModoCalculo_TR, "cboModoCalculo_TR")
        Me.cboModoCalculo_TR.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.NEW_TRANSFORM_CBBindingSource, "MdCalculo", True))
        Me.cboModoCalculo_TR.DataSource = Me.MODO_CALCULOBindingSource
        Me.cboModoCalculo_TR.DisplayMember = "Descricao"
        Me.cboModoCalculo_TR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModoCalculo_TR.FormattingEnabled = True
        Me.cboModoCalculo_TR.Name = "cboModoCalculo_TR"
        Me.cboModoCalculo_TR.ValueMember = "Cod_Modo"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.IsMaximized = False
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4})
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Stretch = True
        Me.Bar1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Bar1.TabStop = False
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Image = My.Resources.Resources.add_16
        Me.ButtonItem1.Name = "ButtonItem1"
        resources.ApplyResources(Me.ButtonItem1, "ButtonItem1")
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Image = My.Resources.Resources.delete_16
        Me.ButtonItem2.Name = "ButtonItem2"
        resources.ApplyResources(Me.ButtonItem2, "ButtonItem2")
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Image = My.Resources.Resources.save_16
        Me.ButtonItem3.Name = "ButtonItem3"
        resources.ApplyResources(Me.ButtonItem3, "ButtonItem3")
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Image = My.Resources.Resources.cancel_16
        Me.ButtonItem4.Name = "ButtonItem4"
        resources.ApplyResources(Me.ButtonItem4, "ButtonItem4")
        '
        'PAgravarCheckBox
        '
        resources.ApplyResources(Me.PAgravarCheckBox, "PAgravarCheckBox")
        Me.PAgravarCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.NEW_TRANSFORM_CBBindingSource, "PAgravar", True))
        Me.PAgravarCheckBox.Name = "PAgravarCheckBox"
        Me.PAgravarCheckBox.UseVisualStyleBackColor = True
        '
        'ModificadoTextBox2
        '
        Me.ModificadoTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_CBBindingSource, "Modificado", True))
        resources.ApplyResources(Me.ModificadoTextBox2, "ModificadoTextBox2")
        Me.ModificadoTextBox2.Name = "ModificadoTextBox2"
        Me.ModificadoTextBox2.ReadOnly = True
        '
        'DescricaoTextBox1
        '
        Me.DescricaoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_CBBindingSource, "Descricao", True))
        resources.ApplyResources(Me.DescricaoTextBox1, "DescricaoTextBox1")
        Me.DescricaoTextBox1.Name = "DescricaoTextBox1"
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_CBBindingSource, "Codigo", True))
        resources.ApplyResources(Me.CodigoTextBox, "CodigoTextBox")
        Me.CodigoTextBox.Name = "CodigoTextBox"
        '
        'AutomaticoCheckBox
        '
        resources.ApplyResources(Me.AutomaticoCheckBox, "AutomaticoCheckBox")
        Me.AutomaticoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.NEW_TRANSFORM_CBBindingSource, "Automatico", True))
        Me.AutomaticoCheckBox.Name = "AutomaticoCheckBox"
        Me.AutomaticoCheckBox.UseVisualStyleBackColor = True
        '
        'Automatico_DPCheckBox
        '
        resources.ApplyResources(Me.Automatico_DPCheckBox, "Automatico_DPCheckBox")
        Me.Automatico_DPCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.NEW_TRANSFORM_CBBindingSource, "Automatico_DP", True))
        Me.Automatico_DPCheckBox.Name = "Automatico_DPCheckBox"
        Me.Automatico_DPCheckBox.UseVisualStyleBackColor = True
        '
        'IDTextBox2
        '
        Me.IDTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_CBBindingSource, "ID", True))
        resources.ApplyResources(Me.IDTextBox2, "IDTextBox2")
        Me.IDTextBox2.Name = "IDTextBox2"
        Me.IDTextBox2.ReadOnly = True
        '
        'ID_TB_PrecosTextBox
        '
        Me.ID_TB_PrecosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NEW_TRANSFORM_CBBindingSource, "ID_TB_Precos", True))
        resources.ApplyResources(Me.ID_TB_PrecosTextBox, "ID_TB_PrecosTextBox")
        Me.ID_TB_PrecosTextBox.Name = "ID_TB_PrecosTextBox"
        Me.ID_TB_PrecosTextBox.ReadOnly = True
        '
        'TreeView2
        '
        resources.ApplyResources(Me.TreeView2, "TreeView2")
        Me.TreeView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView2.ContextMenuStrip = Me.ctxMenuAlteraPrecos
        Me.TreeView2.Name = "TreeView2"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        resources.ApplyResources(Me.SuperTabItem2, "SuperTabItem2")
        '
        'NEW_TRANSFORM_CBTableAdapter
        '
        Me.NEW_TRANSFORM_CBTableAdapter.ClearBeforeFill = True
        '
        'NEW_TRANSFORM_LNTableAdapter
        '
        Me.NEW_TRANSFORM_LNTableAdapter.ClearBeforeFill = True
        '
        'TIPOS_TRANSFORMTableAdapter
        '
        Me.TIPOS_TRANSFORMTableAdapter.ClearBeforeFill = True
        '
        'CATEGORIASTableAdapter
        '
        Me.CATEGORIASTableAdapter.ClearBeforeFill = True
        '
        'Tabelas_Precos
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TBPRECOS_CBBindingNavigator)
        Me.Controls.Add(Me.TBPRECOS_CBDataGridView)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Tabelas_Precos"
        CType(Me.TBPRECOS_CBBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBPRECOS_CBBindingNavigator.ResumeLayout(False)
        Me.TBPRECOS_CBBindingNavigator.PerformLayout()
        CType(Me.TBPRECOS_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBPRECOS_CBDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxMenu.ResumeLayout(False)
        CType(Me.TBPRECOS_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBPRECOS_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxMenuAlteraPrecos.ResumeLayout(False)
        CType(Me.MODO_CALCULOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.New_Transform_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NEW_TRANSFORM_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NEW_TRANSFORM_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.New_Transform_CBDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpArestaOmissao.ResumeLayout(False)
        Me.GrpArestaOmissao.PerformLayout()
        CType(Me.NumArestaAltura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumArestaLargura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumArestaMMV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumArestaMMV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumArestaMMV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_TRANSFORMBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
