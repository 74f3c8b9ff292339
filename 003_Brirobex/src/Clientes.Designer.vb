Partial Class Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Clientes))
        Dim Nome_ClienteLabel As System.Windows.Forms.Label
        Dim Nome_FirmaLabel As System.Windows.Forms.Label
        Dim MoradaLabel As System.Windows.Forms.Label
        Dim Cod_PostalLabel As System.Windows.Forms.Label
        Dim LocalidadeLabel As System.Windows.Forms.Label
        Dim CidadeLabel As System.Windows.Forms.Label
        Dim DistritoLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim Telefone_1Label As System.Windows.Forms.Label
        Dim Telefone_2Label As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim TelemovelLabel As System.Windows.Forms.Label
        Dim NIFLabel As System.Windows.Forms.Label
        Dim ContactoLabel As System.Windows.Forms.Label
        Dim Data_CriacaoLabel As System.Windows.Forms.Label
        Dim Criado_porLabel As System.Windows.Forms.Label
        Dim PaisLabel As System.Windows.Forms.Label
        Dim MoedaLabel As System.Windows.Forms.Label
        Dim ActivoLabel As System.Windows.Forms.Label
        Dim Nome_BancoLabel As System.Windows.Forms.Label
        Dim NIBLabel As System.Windows.Forms.Label
        Dim Morada_BancoLabel As System.Windows.Forms.Label
        Dim Cod_Postal_BancoLabel As System.Windows.Forms.Label
        Dim Localidade_BancoLabel As System.Windows.Forms.Label
        Dim Distrito_BancoLabel As System.Windows.Forms.Label
        Dim CodigoLabel1 As System.Windows.Forms.Label
        Dim Nome_ClienteLabel1 As System.Windows.Forms.Label
        Dim Nome_FirmaLabel1 As System.Windows.Forms.Label
        Dim Grupo_ClientesLabel As System.Windows.Forms.Label
        Dim PagamentoLabel As System.Windows.Forms.Label
        Dim Limite_CreditoLabel As System.Windows.Forms.Label
        Dim Dias_PagamentoLabel As System.Windows.Forms.Label
        Dim Desconto_PPLabel As System.Windows.Forms.Label
        Dim Zona_ClienteLabel As System.Windows.Forms.Label
        Dim Tipo_IVALabel As System.Windows.Forms.Label
        Dim Tipo_ClienteLabel As System.Windows.Forms.Label
        Dim Serie_FacturasLabel As System.Windows.Forms.Label
        Dim NCopiasLabel As System.Windows.Forms.Label
        Dim IBANLabel As System.Windows.Forms.Label
        Dim SWIFTLabel As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim WwwLabel As System.Windows.Forms.Label
        Dim Tb_PrecosLabel As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim DescPCLabel As System.Windows.Forms.Label
        Dim DescVTLabel As System.Windows.Forms.Label
        Dim DescVDLabel As System.Windows.Forms.Label
        Dim DescVSLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Desconto_2Label As System.Windows.Forms.Label
        Dim Desconto_1Label As System.Windows.Forms.Label
        Dim Preco_GrossistaLabel As System.Windows.Forms.Label
        Dim Tipo_RappelLabel As System.Windows.Forms.Label
        Dim CodCliLabel As System.Windows.Forms.Label
        Dim CodWorkLabel As System.Windows.Forms.Label
        Dim DescontoLabel As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim DescVTpLabel As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label71 As System.Windows.Forms.Label
        Dim Label72 As System.Windows.Forms.Label
        Dim Label73 As System.Windows.Forms.Label
        Dim Label74 As System.Windows.Forms.Label
        Dim Label75 As System.Windows.Forms.Label
        Dim Label65 As System.Windows.Forms.Label
        Dim Label66 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label68 As System.Windows.Forms.Label
        Dim Label69 As System.Windows.Forms.Label
        Dim Label70 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim AgrDimensionaisMinLabel As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label38 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim AgrAMVSLabel As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim LimAgrAMVSLabel As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Vd_Duplo_BaseLabel As System.Windows.Forms.Label
        Dim Caixa_BaseLabel As System.Windows.Forms.Label
        Dim Vd_Duplo_Preco_BaseLabel As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.CLIENTESBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.CLIENTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.CLIENTESBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GeralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeleccionadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZonaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CondiçõesDeVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EtiquetasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CartaTiposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.btnOutrosContactos = New System.Windows.Forms.ToolStripButton()
        Me.btnCodigosExternos = New System.Windows.Forms.ToolStripButton()
        Me.btnCodigosExternosAgrupados = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.CLIENTESDataGridView = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DesbloquearClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MoedaComboBox = New System.Windows.Forms.ComboBox()
        Me.TIPO_MOEDABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PaisComboBox = New System.Windows.Forms.ComboBox()
        Me.PAISESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Criado_porTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ActivoCheckBox = New System.Windows.Forms.CheckBox()
        Me.Data_CriacaoDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ContactoTextBox = New System.Windows.Forms.TextBox()
        Me.NIFTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GPS2TextBox = New System.Windows.Forms.TextBox()
        Me.GPS1TextBox = New System.Windows.Forms.TextBox()
        Me.WwwTextBox = New System.Windows.Forms.TextBox()
        Me.Cod_PostalMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.TelemovelTextBox = New System.Windows.Forms.TextBox()
        Me.FaxTextBox = New System.Windows.Forms.TextBox()
        Me.Telefone_2TextBox = New System.Windows.Forms.TextBox()
        Me.Telefone_1TextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.DistritoTextBox = New System.Windows.Forms.TextBox()
        Me.CidadeTextBox = New System.Windows.Forms.TextBox()
        Me.LocalidadeTextBox = New System.Windows.Forms.TextBox()
        Me.MoradaTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Codigo_ManualTextBox = New System.Windows.Forms.TextBox()
        Me.EstrangeiroRadioButton = New System.Windows.Forms.RadioButton()
        Me.NacionalRadioButton = New System.Windows.Forms.RadioButton()
        Me.Nome_FirmaTextBox = New System.Windows.Forms.TextBox()
        Me.Nome_ClienteTextBox = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Distrito_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.Localidade_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.Cod_Postal_BancoMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.Morada_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.SWIFTTextBox = New System.Windows.Forms.TextBox()
        Me.IBANTextBox = New System.Windows.Forms.TextBox()
        Me.NIBMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.Nome_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Codigo_ManualMaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Nome_FirmaTextBox1 = New System.Windows.Forms.TextBox()
        Me.Nome_ClienteTextBox1 = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ChkPagAtrasoBloqueiaDocs = New System.Windows.Forms.CheckBox()
        Me.RIsencaoComboBox = New System.Windows.Forms.ComboBox()
        Me.ISENCOES_IVABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Tipo_IVAComboBox = New System.Windows.Forms.ComboBox()
        Me.TIPOS_IVABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Tipo_ClienteComboBox = New System.Windows.Forms.ComboBox()
        Me.TIPOS_CLIENTEBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NCopiasTextBox = New System.Windows.Forms.TextBox()
        Me.Serie_FacturasTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Percent_RetencaoTextbox = New System.Windows.Forms.TextBox()
        Me.PagamentoComboBox = New System.Windows.Forms.ComboBox()
        Me.COND_PAGAMENTOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Grupo_ClientesComboBox = New System.Windows.Forms.ComboBox()
        Me.GRUPOS_CLIENTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Tb_PrecosComboBox = New System.Windows.Forms.ComboBox()
        Me.TBPRECOS_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Desconto_PPTextBox = New System.Windows.Forms.TextBox()
        Me.Dias_PagamentoTextBox = New System.Windows.Forms.TextBox()
        Me.Limite_CreditoTextBox = New System.Windows.Forms.TextBox()
        Me.Zona_ClienteComboBox = New System.Windows.Forms.ComboBox()
        Me.ZONASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Desconto_1TextBox = New System.Windows.Forms.TextBox()
        Me.Desconto_2TextBox = New System.Windows.Forms.TextBox()
        Me.Desconto_3TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.DescVTpTextBox = New System.Windows.Forms.TextBox()
        Me.DescVSTextBox = New System.Windows.Forms.TextBox()
        Me.DescVDTextBox = New System.Windows.Forms.TextBox()
        Me.DescVTTextBox = New System.Windows.Forms.TextBox()
        Me.DescPCTextBox = New System.Windows.Forms.TextBox()
        Me.TIPO_RAPPELDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TIPO_RAPPELBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.DESCONTOS_CLIENTES_WORKSDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DESCONTOS_CLIENTES_WORKSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescriçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.CodCliTextBox = New System.Windows.Forms.TextBox()
        Me.CodWorkTextBox = New System.Windows.Forms.TextBox()
        Me.DescontoTextBox = New System.Windows.Forms.TextBox()
        Me.Nome_ClienteTextBox2 = New System.Windows.Forms.TextBox()
        Me.PrecoCheckBox = New System.Windows.Forms.CheckBox()
        Me.IdTextBox = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Tipo_RappelTextBox = New System.Windows.Forms.TextBox()
        Me.Preco_GrossistaCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.UsaPBaseClienteCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Vd_Duplo_Preco_BaseTextBox = New System.Windows.Forms.TextBox()
        Me.Caixa_BaseComboBox = New System.Windows.Forms.ComboBox()
        Me.Vd_Duplo_BaseComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.AgrDimensionaisMinTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.AreaVSminTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.AreaVTminTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.AreaTempMinTextbox = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.AgrAMVSTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.LimAgrAMVSTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ObservacoesTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.PesquisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.TIPOS_DESCONTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CLIENTESTableAdapter()
        Me.PAISESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PAISESTableAdapter()
        Me.TIPO_MOEDATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPO_MOEDATableAdapter()
        Me.COND_PAGAMENTOTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.COND_PAGAMENTOTableAdapter()
        Me.TIPOS_DESCONTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_DESCONTOSTableAdapter()
        Me.ZONASTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ZONASTableAdapter()
        Me.TIPO_RAPPELTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPO_RAPPELTableAdapter()
        Me.GRUPOS_CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.GRUPOS_CLIENTESTableAdapter()
        Me.TIPOS_IVATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_IVATableAdapter()
        Me.TIPOS_CLIENTETableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_CLIENTETableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.TBPRECOS_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TBPRECOS_CBTableAdapter()
        Me.DESCONTOS_CLIENTES_WORKSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.DESCONTOS_CLIENTES_WORKSTableAdapter()
        Me.ISENCOES_IVATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ISENCOES_IVATableAdapter()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CodigoLabel = New System.Windows.Forms.Label()
        Nome_ClienteLabel = New System.Windows.Forms.Label()
        Nome_FirmaLabel = New System.Windows.Forms.Label()
        MoradaLabel = New System.Windows.Forms.Label()
        Cod_PostalLabel = New System.Windows.Forms.Label()
        LocalidadeLabel = New System.Windows.Forms.Label()
        CidadeLabel = New System.Windows.Forms.Label()
        DistritoLabel = New System.Windows.Forms.Label()
        EmailLabel = New System.Windows.Forms.Label()
        Telefone_1Label = New System.Windows.Forms.Label()
        Telefone_2Label = New System.Windows.Forms.Label()
        FaxLabel = New System.Windows.Forms.Label()
        TelemovelLabel = New System.Windows.Forms.Label()
        NIFLabel = New System.Windows.Forms.Label()
        ContactoLabel = New System.Windows.Forms.Label()
        Data_CriacaoLabel = New System.Windows.Forms.Label()
        Criado_porLabel = New System.Windows.Forms.Label()
        PaisLabel = New System.Windows.Forms.Label()
        MoedaLabel = New System.Windows.Forms.Label()
        ActivoLabel = New System.Windows.Forms.Label()
        Nome_BancoLabel = New System.Windows.Forms.Label()
        NIBLabel = New System.Windows.Forms.Label()
        Morada_BancoLabel = New System.Windows.Forms.Label()
        Cod_Postal_BancoLabel = New System.Windows.Forms.Label()
        Localidade_BancoLabel = New System.Windows.Forms.Label()
        Distrito_BancoLabel = New System.Windows.Forms.Label()
        CodigoLabel1 = New System.Windows.Forms.Label()
        Nome_ClienteLabel1 = New System.Windows.Forms.Label()
        Nome_FirmaLabel1 = New System.Windows.Forms.Label()
        Grupo_ClientesLabel = New System.Windows.Forms.Label()
        PagamentoLabel = New System.Windows.Forms.Label()
        Limite_CreditoLabel = New System.Windows.Forms.Label()
        Dias_PagamentoLabel = New System.Windows.Forms.Label()
        Desconto_PPLabel = New System.Windows.Forms.Label()
        Zona_ClienteLabel = New System.Windows.Forms.Label()
        Tipo_IVALabel = New System.Windows.Forms.Label()
        Tipo_ClienteLabel = New System.Windows.Forms.Label()
        Serie_FacturasLabel = New System.Windows.Forms.Label()
        NCopiasLabel = New System.Windows.Forms.Label()
        IBANLabel = New System.Windows.Forms.Label()
        SWIFTLabel = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        WwwLabel = New System.Windows.Forms.Label()
        Tb_PrecosLabel = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        DescPCLabel = New System.Windows.Forms.Label()
        DescVTLabel = New System.Windows.Forms.Label()
        DescVDLabel = New System.Windows.Forms.Label()
        DescVSLabel = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Desconto_2Label = New System.Windows.Forms.Label()
        Desconto_1Label = New System.Windows.Forms.Label()
        Preco_GrossistaLabel = New System.Windows.Forms.Label()
        Tipo_RappelLabel = New System.Windows.Forms.Label()
        CodCliLabel = New System.Windows.Forms.Label()
        CodWorkLabel = New System.Windows.Forms.Label()
        DescontoLabel = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        DescVTpLabel = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label71 = New System.Windows.Forms.Label()
        Label72 = New System.Windows.Forms.Label()
        Label73 = New System.Windows.Forms.Label()
        Label74 = New System.Windows.Forms.Label()
        Label75 = New System.Windows.Forms.Label()
        Label65 = New System.Windows.Forms.Label()
        Label66 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label68 = New System.Windows.Forms.Label()
        Label69 = New System.Windows.Forms.Label()
        Label70 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        AgrDimensionaisMinLabel = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label38 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        AgrAMVSLabel = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        LimAgrAMVSLabel = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Vd_Duplo_BaseLabel = New System.Windows.Forms.Label()
        Caixa_BaseLabel = New System.Windows.Forms.Label()
        Vd_Duplo_Preco_BaseLabel = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        CType(Me.CLIENTESBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CLIENTESBindingNavigator.SuspendLayout()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTESDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TIPO_MOEDABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PAISESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.ISENCOES_IVABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_IVABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_CLIENTEBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.COND_PAGAMENTOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRUPOS_CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBPRECOS_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZONASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.TIPO_RAPPELDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPO_RAPPELBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.DESCONTOS_CLIENTES_WORKSDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DESCONTOS_CLIENTES_WORKSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        CType(Me.TIPOS_DESCONTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodigoLabel
        '
        resources.ApplyResources(CodigoLabel, "CodigoLabel")
        CodigoLabel.Name = "CodigoLabel"
        '
        'Nome_ClienteLabel
        '
        resources.ApplyResources(Nome_ClienteLabel, "Nome_ClienteLabel")
        Nome_ClienteLabel.Name = "Nome_ClienteLabel"
        '
        'Nome_FirmaLabel
        '
        resources.ApplyResources(Nome_FirmaLabel, "Nome_FirmaLabel")
        Nome_FirmaLabel.Name = "Nome_FirmaLabel"
        '
        'MoradaLabel
        '
        resources.ApplyResources(MoradaLabel, "MoradaLabel")
        MoradaLabel.Name = "MoradaLabel"
        '
        'Cod_PostalLabel
        '
        resources.ApplyResources(Cod_PostalLabel, "Cod_PostalLabel")
        Cod_PostalLabel.Name = "Cod_PostalLabel"
        '
        'LocalidadeLabel
        '
        resources.ApplyResources(LocalidadeLabel, "LocalidadeLabel")
        LocalidadeLabel.Name = "LocalidadeLabel"
        '
        'CidadeLabel
        '
        resources.ApplyResources(CidadeLabel, "CidadeLabel")
        CidadeLabel.Name = "CidadeLabel"
        '
        'DistritoLabel
        '
        resources.ApplyResources(DistritoLabel, "DistritoLabel")
        DistritoLabel.Name = "DistritoLabel"
        '
        'EmailLabel
        '
        resources.ApplyResources(EmailLabel, "EmailLabel")
        EmailLabel.Name = "EmailLabel"
        '
        'Telefone_1Label
        '
        resources.ApplyResources(Telefone_1Label, "Telefone_1Label")
        Telefone_1Label.Name = "Telefone_1Label"
        '
        'Telefone_2Label
        '
        resources.ApplyResources(Telefone_2Label, "Telefone_2Label")
        Telefone_2Label.Name = "Telefone_2Label"
        '
        'FaxLabel
        '
        resources.ApplyResources(FaxLabel, "FaxLabel")
        FaxLabel.Name = "FaxLabel"
        '
        'TelemovelLabel
        '
        resources.ApplyResources(TelemovelLabel, "TelemovelLabel")
        TelemovelLabel.Name = "TelemovelLabel"
        '
        'NIFLabel
        '
        resources.ApplyResources(NIFLabel, "NIFLabel")
        NIFLabel.Name = "NIFLabel"
        '
        'ContactoLabel
        '
        resources.ApplyResources(ContactoLabel, "ContactoLabel")
        ContactoLabel.Name = "ContactoLabel"
        '
        'Data_CriacaoLabel
        '
        resources.ApplyResources(Data_CriacaoLabel, "Data_CriacaoLabel")
        Data_CriacaoLabel.Name = "Data_CriacaoLabel"
        '
        'Criado_porLabel
        '
        resources.ApplyResources(Criado_porLabel, "Criado_porLabel")
        Criado_porLabel.Name = "Criado_porLabel"
        '
        'PaisLabel
        '
        resources.ApplyResources(PaisLabel, "PaisLabel")
        PaisLabel.Name = "PaisLabel"
        '
        'MoedaLabel
        '
        resources.ApplyResources(MoedaLabel, "MoedaLabel")
        MoedaLabel.Name = "MoedaLabel"
        '
        'ActivoLabel
        '
        resources.ApplyResources(ActivoLabel, "ActivoLabel")
        ActivoLabel.Name = "ActivoLabel"
        '
        'Nome_BancoLabel
        '
        resources.ApplyResources(Nome_BancoLabel, "Nome_BancoLabel")
        Nome_BancoLabel.Name = "Nome_BancoLabel"
        '
        'NIBLabel
        '
        resources.ApplyResources(NIBLabel, "NIBLabel")
        NIBLabel.Name = "NIBLabel"
        '
        'Morada_BancoLabel
        '
        resources.ApplyResources(Morada_BancoLabel, "Morada_BancoLabel")
        Morada_BancoLabel.Name = "Morada_BancoLabel"
        '
        'Cod_Postal_BancoLabel
        '
        resources.ApplyResources(Cod_Postal_BancoLabel, "Cod_Postal_BancoLabel")
        Cod_Postal_BancoLabel.Name = "Cod_Postal_BancoLabel"
        '
        'Localidade_BancoLabel
        '
        resources.ApplyResources(Localidade_BancoLabel, "Localidade_BancoLabel")
        Localidade_BancoLabel.Name = "Localidade_BancoLabel"
        '
        'Distrito_BancoLabel
        '
        resources.ApplyResources(Distrito_BancoLabel, "Distrito_BancoLabel")
        Distrito_BancoLabel.Name = "Distrito_BancoLabel"
        '
        'CodigoLabel1
        '
        resources.ApplyResources(CodigoLabel1, "CodigoLabel1")
        CodigoLabel1.Name = "CodigoLabel1"
        '
        'Nome_ClienteLabel1
        '
        resources.ApplyResources(Nome_ClienteLabel1, "Nome_ClienteLabel1")
        Nome_ClienteLabel1.Name = "Nome_ClienteLabel1"
        '
        'Nome_FirmaLabel1
        '
        resources.ApplyResources(Nome_FirmaLabel1, "Nome_FirmaLabel1")
        Nome_FirmaLabel1.Name = "Nome_FirmaLabel1"
        '
        'Grupo_ClientesLabel
        '
        resources.ApplyResources(Grupo_ClientesLabel, "Grupo_ClientesLabel")
        Grupo_ClientesLabel.Name = "Grupo_ClientesLabel"
        '
        'PagamentoLabel
        '
        resources.ApplyResources(PagamentoLabel, "PagamentoLabel")
        PagamentoLabel.Name = "PagamentoLabel"
        '
        'Limite_CreditoLabel
        '
        resources.ApplyResources(Limite_CreditoLabel, "Limite_CreditoLabel")
        Limite_CreditoLabel.Name = "Limite_CreditoLabel"
        '
        'Dias_PagamentoLabel
        '
        resources.ApplyResources(Dias_PagamentoLabel, "Dias_PagamentoLabel")
        Dias_PagamentoLabel.Name = "Dias_PagamentoLabel"
        '
        'Desconto_PPLabel
        '
        resources.ApplyResources(Desconto_PPLabel, "Desconto_PPLabel")
        Desconto_PPLabel.Name = "Desconto_PPLabel"
        '
        'Zona_ClienteLabel
        '
        resources.ApplyResources(Zona_ClienteLabel, "Zona_ClienteLabel")
        Zona_ClienteLabel.Name = "Zona_ClienteLabel"
        '
        'Tipo_IVALabel
        '
        resources.ApplyResources(Tipo_IVALabel, "Tipo_IVALabel")
        Tipo_IVALabel.Name = "Tipo_IVALabel"
        '
        'Tipo_ClienteLabel
        '
        resources.ApplyResources(Tipo_ClienteLabel, "Tipo_ClienteLabel")
        Tipo_ClienteLabel.Name = "Tipo_ClienteLabel"
        '
        'Serie_FacturasLabel
        '
        resources.ApplyResources(Serie_FacturasLabel, "Serie_FacturasLabel")
        Serie_FacturasLabel.Name = "Serie_FacturasLabel"
        '
        'NCopiasLabel
        '
        resources.ApplyResources(NCopiasLabel, "NCopiasLabel")
        NCopiasLabel.Name = "NCopiasLabel"
        '
        'IBANLabel
        '
        resources.ApplyResources(IBANLabel, "IBANLabel")
        IBANLabel.Name = "IBANLabel"
        '
        'SWIFTLabel
        '
        resources.ApplyResources(SWIFTLabel, "SWIFTLabel")
        SWIFTLabel.Name = "SWIFTLabel"
        '
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Label4, "Label4")
        Label4.Name = "Label4"
        '
        'WwwLabel
        '
        resources.ApplyResources(WwwLabel, "WwwLabel")
        WwwLabel.Name = "WwwLabel"
        '
        'Tb_PrecosLabel
        '
        resources.ApplyResources(Tb_PrecosLabel, "Tb_PrecosLabel")
        Tb_PrecosLabel.Name = "Tb_PrecosLabel"
        '
        'Label5
        '
        resources.ApplyResources(Label5, "Label5")
        Label5.Name = "Label5"
        '
        'Label9
        '
        resources.ApplyResources(Label9, "Label9")
        Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Label8, "Label8")
        Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Label7, "Label7")
        Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Label6, "Label6")
        Label6.Name = "Label6"
        '
        'DescPCLabel
        '
        resources.ApplyResources(DescPCLabel, "DescPCLabel")
        DescPCLabel.Name = "DescPCLabel"
        '
        'DescVTLabel
        '
        resources.ApplyResources(DescVTLabel, "DescVTLabel")
        DescVTLabel.Name = "DescVTLabel"
        '
        'DescVDLabel
        '
        resources.ApplyResources(DescVDLabel, "DescVDLabel")
        DescVDLabel.Name = "DescVDLabel"
        '
        'DescVSLabel
        '
        resources.ApplyResources(DescVSLabel, "DescVSLabel")
        DescVSLabel.Name = "DescVSLabel"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'Desconto_2Label
        '
        resources.ApplyResources(Desconto_2Label, "Desconto_2Label")
        Desconto_2Label.Name = "Desconto_2Label"
        '
        'Desconto_1Label
        '
        resources.ApplyResources(Desconto_1Label, "Desconto_1Label")
        Desconto_1Label.Name = "Desconto_1Label"
        '
        'Preco_GrossistaLabel
        '
        resources.ApplyResources(Preco_GrossistaLabel, "Preco_GrossistaLabel")
        Preco_GrossistaLabel.Name = "Preco_GrossistaLabel"
        '
        'Tipo_RappelLabel
        '
        resources.ApplyResources(Tipo_RappelLabel, "Tipo_RappelLabel")
        Tipo_RappelLabel.Name = "Tipo_RappelLabel"
        '
        'CodCliLabel
        '
        resources.ApplyResources(CodCliLabel, "CodCliLabel")
        CodCliLabel.Name = "CodCliLabel"
        '
        'CodWorkLabel
        '
        resources.ApplyResources(CodWorkLabel, "CodWorkLabel")
        CodWorkLabel.Name = "CodWorkLabel"
        '
        'DescontoLabel
        '
        resources.ApplyResources(DescontoLabel, "DescontoLabel")
        DescontoLabel.Name = "DescontoLabel"
        '
        'Label11
        '
        resources.ApplyResources(Label11, "Label11")
        Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Label12, "Label12")
        Label12.Name = "Label12"
        '
        'DescVTpLabel
        '
        resources.ApplyResources(DescVTpLabel, "DescVTpLabel")
        DescVTpLabel.Name = "DescVTpLabel"
        '
        'Label13
        '
        resources.ApplyResources(Label13, "Label13")
        Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Label14, "Label14")
        Label14.Name = "Label14"
        '
        'Label15
        '
        resources.ApplyResources(Label15, "Label15")
        Label15.Name = "Label15"
        '
        'Label71
        '
        resources.ApplyResources(Label71, "Label71")
        Label71.Name = "Label71"
        '
        'Label72
        '
        resources.ApplyResources(Label72, "Label72")
        Label72.Name = "Label72"
        '
        'Label73
        '
        resources.ApplyResources(Label73, "Label73")
        Label73.Name = "Label73"
        '
        'Label74
        '
        resources.ApplyResources(Label74, "Label74")
        Label74.Name = "Label74"
        '
        'Label75
        '
        resources.ApplyResources(Label75, "Label75")
        Label75.Name = "Label75"
        '
        'Label65
        '
        resources.ApplyResources(Label65, "Label65")
        Label65.Name = "Label65"
        '
        'Label66
        '
        resources.ApplyResources(Label66, "Label66")
        Label66.Name = "Label66"
        '
        'Label67
        '
        resources.ApplyResources(Label67, "Label67")
        Label67.Name = "Label67"
        '
        'Label68
        '
        resources.ApplyResources(Label68, "Label68")
        Label68.Name = "Label68"
        '
        'Label69
        '
        resources.ApplyResources(Label69, "Label69")
        Label69.Name = "Label69"
        '
        'Label70
        '
        resources.ApplyResources(Label70, "Label70")
        Label70.Name = "Label70"
        '
        'Label40
        '
        resources.ApplyResources(Label40, "Label40")
        Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Label41, "Label41")
        Label41.Name = "Label41"
        '
        'AgrDimensionaisMinLabel
        '
        resources.ApplyResources(AgrDimensionaisMinLabel, "AgrDimensionaisMinLabel")
        AgrDimensionaisMinLabel.Name = "AgrDimensionaisMinLabel"
        '
        'Label42
        '
        resources.ApplyResources(Label42, "Label42")
        Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Label43, "Label43")
        Label43.Name = "Label43"
        '
        'Label24
        '
        resources.ApplyResources(Label24, "Label24")
        Label24.Name = "Label24"
        '
        'Label44
        '
        resources.ApplyResources(Label44, "Label44")
        Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Label45, "Label45")
        Label45.Name = "Label45"
        '
        'Label16
        '
        resources.ApplyResources(Label16, "Label16")
        Label16.Name = "Label16"
        '
        'Label46
        '
        resources.ApplyResources(Label46, "Label46")
        Label46.Name = "Label46"
        '
        'Label17
        '
        resources.ApplyResources(Label17, "Label17")
        Label17.Name = "Label17"
        '
        'Label47
        '
        resources.ApplyResources(Label47, "Label47")
        Label47.Name = "Label47"
        '
        'Label18
        '
        resources.ApplyResources(Label18, "Label18")
        Label18.Name = "Label18"
        '
        'Label32
        '
        resources.ApplyResources(Label32, "Label32")
        Label32.Name = "Label32"
        '
        'Label19
        '
        resources.ApplyResources(Label19, "Label19")
        Label19.Name = "Label19"
        '
        'Label37
        '
        resources.ApplyResources(Label37, "Label37")
        Label37.Name = "Label37"
        '
        'Label29
        '
        resources.ApplyResources(Label29, "Label29")
        Label29.Name = "Label29"
        '
        'Label38
        '
        resources.ApplyResources(Label38, "Label38")
        Label38.Name = "Label38"
        '
        'Label20
        '
        resources.ApplyResources(Label20, "Label20")
        Label20.Name = "Label20"
        '
        'Label39
        '
        resources.ApplyResources(Label39, "Label39")
        Label39.Name = "Label39"
        '
        'AgrAMVSLabel
        '
        resources.ApplyResources(AgrAMVSLabel, "AgrAMVSLabel")
        AgrAMVSLabel.Name = "AgrAMVSLabel"
        '
        'Label31
        '
        resources.ApplyResources(Label31, "Label31")
        Label31.Name = "Label31"
        '
        'Label30
        '
        resources.ApplyResources(Label30, "Label30")
        Label30.Name = "Label30"
        '
        'LimAgrAMVSLabel
        '
        resources.ApplyResources(LimAgrAMVSLabel, "LimAgrAMVSLabel")
        LimAgrAMVSLabel.Name = "LimAgrAMVSLabel"
        '
        'Label21
        '
        resources.ApplyResources(Label21, "Label21")
        Label21.Name = "Label21"
        '
        'Label22
        '
        resources.ApplyResources(Label22, "Label22")
        Label22.Name = "Label22"
        '
        'Label23
        '
        resources.ApplyResources(Label23, "Label23")
        Label23.Name = "Label23"
        '
        'Label25
        '
        resources.ApplyResources(Label25, "Label25")
        Label25.Name = "Label25"
        '
        'Label26
        '
        resources.ApplyResources(Label26, "Label26")
        Label26.Name = "Label26"
        '
        'Label27
        '
        resources.ApplyResources(Label27, "Label27")
        Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Label28, "Label28")
        Label28.Name = "Label28"
        '
        'Vd_Duplo_BaseLabel
        '
        resources.ApplyResources(Vd_Duplo_BaseLabel, "Vd_Duplo_BaseLabel")
        Vd_Duplo_BaseLabel.Name = "Vd_Duplo_BaseLabel"
        '
        'Caixa_BaseLabel
        '
        resources.ApplyResources(Caixa_BaseLabel, "Caixa_BaseLabel")
        Caixa_BaseLabel.Name = "Caixa_BaseLabel"
        '
        'Vd_Duplo_Preco_BaseLabel
        '
        resources.ApplyResources(Vd_Duplo_Preco_BaseLabel, "Vd_Duplo_Preco_BaseLabel")
        Vd_Duplo_Preco_BaseLabel.Name = "Vd_Duplo_Preco_BaseLabel"
        '
        'Label33
        '
        resources.ApplyResources(Label33, "Label33")
        Label33.Name = "Label33"
        '
        'CLIENTESBindingNavigator
        '
        Me.CLIENTESBindingNavigator.AddNewItem = Nothing
        resources.ApplyResources(Me.CLIENTESBindingNavigator, "CLIENTESBindingNavigator")
        Me.CLIENTESBindingNavigator.BindingSource = Me.CLIENTESBindingSource
        Me.CLIENTESBindingNavigator.CountItem = Nothing
        Me.CLIENTESBindingNavigator.DeleteItem = Nothing
        Me.CLIENTESBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CLIENTESBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.CLIENTESBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.CLIENTESBindingNavigatorSaveItem, Me.ToolStripDropDownButton1, Me.ToolStripButton5, Me.btnOutrosContactos, Me.btnCodigosExternos, Me.btnCodigosExternosAgrupados, Me.ToolStripSeparator1, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.ToolStripButton2})
        Me.CLIENTESBindingNavigator.MoveFirstItem = Nothing
        Me.CLIENTESBindingNavigator.MoveLastItem = Nothing
        Me.CLIENTESBindingNavigator.MoveNextItem = Nothing
        Me.CLIENTESBindingNavigator.MovePreviousItem = Nothing
        Me.CLIENTESBindingNavigator.Name = "CLIENTESBindingNavigator"
        Me.CLIENTESBindingNavigator.PositionItem = Nothing
        '
        'CLIENTESBindingSource
        '
        Me.CLIENTESBindingSource.DataMember = "CLIENTES"
        Me.CLIENTESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.BindingNavigatorDeleteItem, "BindingNavigatorDeleteItem")
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        '
        'CLIENTESBindingNavigatorSaveItem
        '
        Me.CLIENTESBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CLIENTESBindingNavigatorSaveItem, "CLIENTESBindingNavigatorSaveItem")
        Me.CLIENTESBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.CLIENTESBindingNavigatorSaveItem.Name = "CLIENTESBindingNavigatorSaveItem"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeralToolStripMenuItem, Me.SeleccionadosToolStripMenuItem, Me.VendedorToolStripMenuItem, Me.ZonaToolStripMenuItem, Me.CondiçõesDeVendaToolStripMenuItem, Me.ToolStripMenuItem2, Me.EtiquetasToolStripMenuItem, Me.CartaTiposToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'GeralToolStripMenuItem
        '
        Me.GeralToolStripMenuItem.Name = "GeralToolStripMenuItem"
        resources.ApplyResources(Me.GeralToolStripMenuItem, "GeralToolStripMenuItem")
        '
        'SeleccionadosToolStripMenuItem
        '
        Me.SeleccionadosToolStripMenuItem.Name = "SeleccionadosToolStripMenuItem"
        resources.ApplyResources(Me.SeleccionadosToolStripMenuItem, "SeleccionadosToolStripMenuItem")
        '
        'VendedorToolStripMenuItem
        '
        Me.VendedorToolStripMenuItem.Name = "VendedorToolStripMenuItem"
        resources.ApplyResources(Me.VendedorToolStripMenuItem, "VendedorToolStripMenuItem")
        '
        'ZonaToolStripMenuItem
        '
        Me.ZonaToolStripMenuItem.Name = "ZonaToolStripMenuItem"
        resources.ApplyResources(Me.ZonaToolStripMenuItem, "ZonaToolStripMenuItem")
        '
        'CondiçõesDeVendaToolStripMenuItem
        '
        Me.CondiçõesDeVendaToolStripMenuItem.Name = "CondiçõesDeVendaToolStripMenuItem"
        resources.ApplyResources(Me.CondiçõesDeVendaToolStripMenuItem, "CondiçõesDeVendaToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'EtiquetasToolStripMenuItem
        '
        Me.EtiquetasToolStripMenuItem.Name = "EtiquetasToolStripMenuItem"
        resources.ApplyResources(Me.EtiquetasToolStripMenuItem, "EtiquetasToolStripMenuItem")
        '
        'CartaTiposToolStripMenuItem
        '
        Me.CartaTiposToolStripMenuItem.Name = "CartaTiposToolStripMenuItem"
        resources.ApplyResources(Me.CartaTiposToolStripMenuItem, "CartaTiposToolStripMenuItem")
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.internet
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'btnOutrosContactos
        '
        Me.btnOutrosContactos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOutrosContactos, "btnOutrosContactos")
        Me.btnOutrosContactos.Image = My.Resources.Resources.agt_family2
        Me.btnOutrosContactos.Name = "btnOutrosContactos"
        '
        'btnCodigosExternos
        '
        Me.btnCodigosExternos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnCodigosExternos, "btnCodigosExternos")
        Me.btnCodigosExternos.Image = My.Resources.Resources.man
        Me.btnCodigosExternos.Name = "btnCodigosExternos"
        '
        'btnCodigosExternosAgrupados
        '
        Me.btnCodigosExternosAgrupados.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnCodigosExternosAgrupados, "btnCodigosExternosAgrupados")
        Me.btnCodigosExternosAgrupados.Image = My.Resources.Resources.cabinet1
        Me.btnCodigosExternosAgrupados.Name = "btnCodigosExternosAgrupados"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.reload
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Image = My.Resources.Resources.cancel
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'CLIENTESDataGridView
        '
        Me.CLIENTESDataGridView.AllowUserToAddRows = False
        Me.CLIENTESDataGridView.AllowUserToDeleteRows = False
        Me.CLIENTESDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.CLIENTESDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CLIENTESDataGridView.AutoGenerateColumns = False
        Me.CLIENTESDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.CLIENTESDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CLIENTESDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.CLIENTESDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn19})
        Me.CLIENTESDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        Me.CLIENTESDataGridView.DataSource = Me.CLIENTESBindingSource
        resources.ApplyResources(Me.CLIENTESDataGridView, "CLIENTESDataGridView")
        Me.CLIENTESDataGridView.Name = "CLIENTESDataGridView"
        Me.CLIENTESDataGridView.ReadOnly = True
        Me.CLIENTESDataGridView.RowHeadersVisible = False
        Me.CLIENTESDataGridView.RowTemplate.Height = 25
        Me.CLIENTESDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Codigo
        '
        Me.Codigo.DataPropertyName = "Codigo_Manual"
        resources.ApplyResources(Me.Codigo, "Codigo")
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Nome_Cliente"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Telefone_1"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Fax"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "NIF"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn19, "DataGridViewTextBoxColumn19")
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DesbloquearClienteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'DesbloquearClienteToolStripMenuItem
        '
        Me.DesbloquearClienteToolStripMenuItem.Name = "DesbloquearClienteToolStripMenuItem"
        resources.ApplyResources(Me.DesbloquearClienteToolStripMenuItem, "DesbloquearClienteToolStripMenuItem")
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MoedaComboBox)
        Me.GroupBox3.Controls.Add(Me.PaisComboBox)
        Me.GroupBox3.Controls.Add(Me.Criado_porTextBox)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(ActivoLabel)
        Me.GroupBox3.Controls.Add(Me.ActivoCheckBox)
        Me.GroupBox3.Controls.Add(MoedaLabel)
        Me.GroupBox3.Controls.Add(PaisLabel)
        Me.GroupBox3.Controls.Add(Criado_porLabel)
        Me.GroupBox3.Controls.Add(Data_CriacaoLabel)
        Me.GroupBox3.Controls.Add(Me.Data_CriacaoDateTimePicker)
        Me.GroupBox3.Controls.Add(ContactoLabel)
        Me.GroupBox3.Controls.Add(Me.ContactoTextBox)
        Me.GroupBox3.Controls.Add(NIFLabel)
        Me.GroupBox3.Controls.Add(Me.NIFTextBox)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'MoedaComboBox
        '
        Me.MoedaComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Moeda", True))
        Me.MoedaComboBox.DataSource = Me.TIPO_MOEDABindingSource
        Me.MoedaComboBox.DisplayMember = "Descricao"
        Me.MoedaComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MoedaComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.MoedaComboBox, "MoedaComboBox")
        Me.MoedaComboBox.Name = "MoedaComboBox"
        Me.MoedaComboBox.ValueMember = "Codigo"
        '
        'TIPO_MOEDABindingSource
        '
        Me.TIPO_MOEDABindingSource.DataMember = "TIPO_MOEDA"
        Me.TIPO_MOEDABindingSource.DataSource = Me.BrirobexDataSet
        '
        'PaisComboBox
        '
        Me.PaisComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Pais", True))
        Me.PaisComboBox.DataSource = Me.PAISESBindingSource
        Me.PaisComboBox.DisplayMember = "Nome"
        Me.PaisComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaisComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.PaisComboBox, "PaisComboBox")
        Me.PaisComboBox.Name = "PaisComboBox"
        Me.PaisComboBox.ValueMember = "Nome"
        '
        'PAISESBindingSource
        '
        Me.PAISESBindingSource.DataMember = "PAISES"
        Me.PAISESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Criado_porTextBox
        '
        Me.Criado_porTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Criado_por", True))
        resources.ApplyResources(Me.Criado_porTextBox, "Criado_porTextBox")
        Me.Criado_porTextBox.Name = "Criado_porTextBox"
        Me.Criado_porTextBox.ReadOnly = True
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'ActivoCheckBox
        '
        Me.ActivoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CLIENTESBindingSource, "Activo", True))
        resources.ApplyResources(Me.ActivoCheckBox, "ActivoCheckBox")
        Me.ActivoCheckBox.Name = "ActivoCheckBox"
        '
        'Data_CriacaoDateTimePicker
        '
        Me.Data_CriacaoDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CLIENTESBindingSource, "Data_Criacao", True))
        resources.ApplyResources(Me.Data_CriacaoDateTimePicker, "Data_CriacaoDateTimePicker")
        Me.Data_CriacaoDateTimePicker.Name = "Data_CriacaoDateTimePicker"
        '
        'ContactoTextBox
        '
        Me.ContactoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Contacto", True))
        resources.ApplyResources(Me.ContactoTextBox, "ContactoTextBox")
        Me.ContactoTextBox.Name = "ContactoTextBox"
        '
        'NIFTextBox
        '
        Me.NIFTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "NIF", True))
        resources.ApplyResources(Me.NIFTextBox, "NIFTextBox")
        Me.NIFTextBox.Name = "NIFTextBox"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GPS2TextBox)
        Me.GroupBox2.Controls.Add(Label33)
        Me.GroupBox2.Controls.Add(Me.GPS1TextBox)
        Me.GroupBox2.Controls.Add(WwwLabel)
        Me.GroupBox2.Controls.Add(Me.WwwTextBox)
        Me.GroupBox2.Controls.Add(Me.Cod_PostalMaskedTextBox)
        Me.GroupBox2.Controls.Add(TelemovelLabel)
        Me.GroupBox2.Controls.Add(Me.TelemovelTextBox)
        Me.GroupBox2.Controls.Add(FaxLabel)
        Me.GroupBox2.Controls.Add(Me.FaxTextBox)
        Me.GroupBox2.Controls.Add(Telefone_2Label)
        Me.GroupBox2.Controls.Add(Me.Telefone_2TextBox)
        Me.GroupBox2.Controls.Add(Telefone_1Label)
        Me.GroupBox2.Controls.Add(Me.Telefone_1TextBox)
        Me.GroupBox2.Controls.Add(EmailLabel)
        Me.GroupBox2.Controls.Add(Me.EmailTextBox)
        Me.GroupBox2.Controls.Add(DistritoLabel)
        Me.GroupBox2.Controls.Add(Me.DistritoTextBox)
        Me.GroupBox2.Controls.Add(CidadeLabel)
        Me.GroupBox2.Controls.Add(Me.CidadeTextBox)
        Me.GroupBox2.Controls.Add(LocalidadeLabel)
        Me.GroupBox2.Controls.Add(Me.LocalidadeTextBox)
        Me.GroupBox2.Controls.Add(Cod_PostalLabel)
        Me.GroupBox2.Controls.Add(MoradaLabel)
        Me.GroupBox2.Controls.Add(Me.MoradaTextBox)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'GPS2TextBox
        '
        Me.GPS2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "GPS2", True))
        resources.ApplyResources(Me.GPS2TextBox, "GPS2TextBox")
        Me.GPS2TextBox.Name = "GPS2TextBox"
        '
        'GPS1TextBox
        '
        Me.GPS1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "GPS1", True))
        resources.ApplyResources(Me.GPS1TextBox, "GPS1TextBox")
        Me.GPS1TextBox.Name = "GPS1TextBox"
        '
        'WwwTextBox
        '
        Me.WwwTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "www", True))
        resources.ApplyResources(Me.WwwTextBox, "WwwTextBox")
        Me.WwwTextBox.Name = "WwwTextBox"
        '
        'Cod_PostalMaskedTextBox
        '
        Me.Cod_PostalMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Cod_Postal", True))
        resources.ApplyResources(Me.Cod_PostalMaskedTextBox, "Cod_PostalMaskedTextBox")
        Me.Cod_PostalMaskedTextBox.Name = "Cod_PostalMaskedTextBox"
        '
        'TelemovelTextBox
        '
        Me.TelemovelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Telemovel", True))
        resources.ApplyResources(Me.TelemovelTextBox, "TelemovelTextBox")
        Me.TelemovelTextBox.Name = "TelemovelTextBox"
        '
        'FaxTextBox
        '
        Me.FaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Fax", True))
        resources.ApplyResources(Me.FaxTextBox, "FaxTextBox")
        Me.FaxTextBox.Name = "FaxTextBox"
        '
        'Telefone_2TextBox
        '
        Me.Telefone_2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Telefone_2", True))
        resources.ApplyResources(Me.Telefone_2TextBox, "Telefone_2TextBox")
        Me.Telefone_2TextBox.Name = "Telefone_2TextBox"
        '
        'Telefone_1TextBox
        '
        Me.Telefone_1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Telefone_1", True))
        resources.ApplyResources(Me.Telefone_1TextBox, "Telefone_1TextBox")
        Me.Telefone_1TextBox.Name = "Telefone_1TextBox"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Email", True))
        resources.ApplyResources(Me.EmailTextBox, "EmailTextBox")
        Me.EmailTextBox.Name = "EmailTextBox"
        '
        'DistritoTextBox
        '
        Me.DistritoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Distrito", True))
        resources.ApplyResources(Me.DistritoTextBox, "DistritoTextBox")
        Me.DistritoTextBox.Name = "DistritoTextBox"
        '
        'CidadeTextBox
        '
        Me.CidadeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Cidade", True))
        resources.ApplyResources(Me.CidadeTextBox, "CidadeTextBox")
        Me.CidadeTextBox.Name = "CidadeTextBox"
        '
        'LocalidadeTextBox
        '
        Me.LocalidadeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Localidade", True))
        resources.ApplyResources(Me.LocalidadeTextBox, "LocalidadeTextBox")
        Me.LocalidadeTextBox.Name = "LocalidadeTextBox"
        '
        'MoradaTextBox
        '
        Me.MoradaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Morada", True))
        resources.ApplyResources(Me.MoradaTextBox, "MoradaTextBox")
        Me.MoradaTextBox.Name = "MoradaTextBox"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Codigo_ManualTextBox)
        Me.GroupBox1.Controls.Add(Me.EstrangeiroRadioButton)
        Me.GroupBox1.Controls.Add(Me.NacionalRadioButton)
        Me.GroupBox1.Controls.Add(Nome_FirmaLabel)
        Me.GroupBox1.Controls.Add(Me.Nome_FirmaTextBox)
        Me.GroupBox1.Controls.Add(Nome_ClienteLabel)
        Me.GroupBox1.Controls.Add(Me.Nome_ClienteTextBox)
        Me.GroupBox1.Controls.Add(CodigoLabel)
        Me.GroupBox1.Controls.Add(Me.CodigoTextBox)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Codigo_ManualTextBox
        '
        Me.Codigo_ManualTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Codigo_Manual", True))
        resources.ApplyResources(Me.Codigo_ManualTextBox, "Codigo_ManualTextBox")
        Me.Codigo_ManualTextBox.Name = "Codigo_ManualTextBox"
        '
        'EstrangeiroRadioButton
        '
        Me.EstrangeiroRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CLIENTESBindingSource, "Estrangeiro", True))
        resources.ApplyResources(Me.EstrangeiroRadioButton, "EstrangeiroRadioButton")
        Me.EstrangeiroRadioButton.Name = "EstrangeiroRadioButton"
        '
        'NacionalRadioButton
        '
        Me.NacionalRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CLIENTESBindingSource, "Nacional", True))
        resources.ApplyResources(Me.NacionalRadioButton, "NacionalRadioButton")
        Me.NacionalRadioButton.Name = "NacionalRadioButton"
        '
        'Nome_FirmaTextBox
        '
        Me.Nome_FirmaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Nome_Firma", True))
        resources.ApplyResources(Me.Nome_FirmaTextBox, "Nome_FirmaTextBox")
        Me.Nome_FirmaTextBox.Name = "Nome_FirmaTextBox"
        '
        'Nome_ClienteTextBox
        '
        Me.Nome_ClienteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Nome_Cliente", True))
        resources.ApplyResources(Me.Nome_ClienteTextBox, "Nome_ClienteTextBox")
        Me.Nome_ClienteTextBox.Name = "Nome_ClienteTextBox"
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Codigo", True))
        resources.ApplyResources(Me.CodigoTextBox, "CodigoTextBox")
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.ReadOnly = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Distrito_BancoLabel)
        Me.GroupBox5.Controls.Add(Me.Distrito_BancoTextBox)
        Me.GroupBox5.Controls.Add(Localidade_BancoLabel)
        Me.GroupBox5.Controls.Add(Me.Localidade_BancoTextBox)
        Me.GroupBox5.Controls.Add(Cod_Postal_BancoLabel)
        Me.GroupBox5.Controls.Add(Me.Cod_Postal_BancoMaskedTextBox)
        Me.GroupBox5.Controls.Add(Morada_BancoLabel)
        Me.GroupBox5.Controls.Add(Me.Morada_BancoTextBox)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Distrito_BancoTextBox
        '
        Me.Distrito_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Distrito_Banco", True))
        resources.ApplyResources(Me.Distrito_BancoTextBox, "Distrito_BancoTextBox")
        Me.Distrito_BancoTextBox.Name = "Distrito_BancoTextBox"
        '
        'Localidade_BancoTextBox
        '
        Me.Localidade_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Localidade_Banco", True))
        resources.ApplyResources(Me.Localidade_BancoTextBox, "Localidade_BancoTextBox")
        Me.Localidade_BancoTextBox.Name = "Localidade_BancoTextBox"
        '
        'Cod_Postal_BancoMaskedTextBox
        '
        Me.Cod_Postal_BancoMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Cod_Postal_Banco", True))
        resources.ApplyResources(Me.Cod_Postal_BancoMaskedTextBox, "Cod_Postal_BancoMaskedTextBox")
        Me.Cod_Postal_BancoMaskedTextBox.Name = "Cod_Postal_BancoMaskedTextBox"
        '
        'Morada_BancoTextBox
        '
        Me.Morada_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Morada_Banco", True))
        resources.ApplyResources(Me.Morada_BancoTextBox, "Morada_BancoTextBox")
        Me.Morada_BancoTextBox.Name = "Morada_BancoTextBox"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(SWIFTLabel)
        Me.GroupBox4.Controls.Add(Me.SWIFTTextBox)
        Me.GroupBox4.Controls.Add(IBANLabel)
        Me.GroupBox4.Controls.Add(Me.IBANTextBox)
        Me.GroupBox4.Controls.Add(NIBLabel)
        Me.GroupBox4.Controls.Add(Me.NIBMaskedTextBox)
        Me.GroupBox4.Controls.Add(Nome_BancoLabel)
        Me.GroupBox4.Controls.Add(Me.Nome_BancoTextBox)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'SWIFTTextBox
        '
        Me.SWIFTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "SWIFT", True))
        resources.ApplyResources(Me.SWIFTTextBox, "SWIFTTextBox")
        Me.SWIFTTextBox.Name = "SWIFTTextBox"
        '
        'IBANTextBox
        '
        Me.IBANTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "IBAN", True))
        resources.ApplyResources(Me.IBANTextBox, "IBANTextBox")
        Me.IBANTextBox.Name = "IBANTextBox"
        '
        'NIBMaskedTextBox
        '
        Me.NIBMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "NIB", True))
        resources.ApplyResources(Me.NIBMaskedTextBox, "NIBMaskedTextBox")
        Me.NIBMaskedTextBox.Name = "NIBMaskedTextBox"
        '
        'Nome_BancoTextBox
        '
        Me.Nome_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Nome_Banco", True))
        resources.ApplyResources(Me.Nome_BancoTextBox, "Nome_BancoTextBox")
        Me.Nome_BancoTextBox.Name = "Nome_BancoTextBox"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Codigo_ManualMaskedTextBox1)
        Me.GroupBox8.Controls.Add(Nome_FirmaLabel1)
        Me.GroupBox8.Controls.Add(Me.Nome_FirmaTextBox1)
        Me.GroupBox8.Controls.Add(Nome_ClienteLabel1)
        Me.GroupBox8.Controls.Add(Me.Nome_ClienteTextBox1)
        Me.GroupBox8.Controls.Add(CodigoLabel1)
        Me.GroupBox8.Controls.Add(Me.CodigoTextBox1)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Codigo_ManualMaskedTextBox1
        '
        Me.Codigo_ManualMaskedTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Codigo_Manual", True))
        resources.ApplyResources(Me.Codigo_ManualMaskedTextBox1, "Codigo_ManualMaskedTextBox1")
        Me.Codigo_ManualMaskedTextBox1.Name = "Codigo_ManualMaskedTextBox1"
        Me.Codigo_ManualMaskedTextBox1.ReadOnly = True
        Me.Codigo_ManualMaskedTextBox1.ValidatingType = GetType(Integer)
        '
        'Nome_FirmaTextBox1
        '
        Me.Nome_FirmaTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Nome_Firma", True))
        resources.ApplyResources(Me.Nome_FirmaTextBox1, "Nome_FirmaTextBox1")
        Me.Nome_FirmaTextBox1.Name = "Nome_FirmaTextBox1"
        Me.Nome_FirmaTextBox1.ReadOnly = True
        '
        'Nome_ClienteTextBox1
        '
        Me.Nome_ClienteTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Nome_Cliente", True))
        resources.ApplyResources(Me.Nome_ClienteTextBox1, "Nome_ClienteTextBox1")
        Me.Nome_ClienteTextBox1.Name = "Nome_ClienteTextBox1"
        Me.Nome_ClienteTextBox1.ReadOnly = True
        '
        'CodigoTextBox1
        '
        Me.CodigoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Codigo", True))
        resources.ApplyResources(Me.CodigoTextBox1, "CodigoTextBox1")
        Me.CodigoTextBox1.Name = "CodigoTextBox1"
        Me.CodigoTextBox1.ReadOnly = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ChkPagAtrasoBloqueiaDocs)
        Me.GroupBox7.Controls.Add(Me.RIsencaoComboBox)
        Me.GroupBox7.Controls.Add(Label5)
        Me.GroupBox7.Controls.Add(Me.Tipo_IVAComboBox)
        Me.GroupBox7.Controls.Add(Me.Tipo_ClienteComboBox)
        Me.GroupBox7.Controls.Add(NCopiasLabel)
        Me.GroupBox7.Controls.Add(Me.NCopiasTextBox)
        Me.GroupBox7.Controls.Add(Serie_FacturasLabel)
        Me.GroupBox7.Controls.Add(Me.Serie_FacturasTextBox)
        Me.GroupBox7.Controls.Add(Tipo_ClienteLabel)
        Me.GroupBox7.Controls.Add(Tipo_IVALabel)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'ChkPagAtrasoBloqueiaDocs
        '
        resources.ApplyResources(Me.ChkPagAtrasoBloqueiaDocs, "ChkPagAtrasoBloqueiaDocs")
        Me.ChkPagAtrasoBloqueiaDocs.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CLIENTESBindingSource, "PagAtrasoBloqueiaDocs", True))
        Me.ChkPagAtrasoBloqueiaDocs.Name = "ChkPagAtrasoBloqueiaDocs"
        Me.ChkPagAtrasoBloqueiaDocs.UseVisualStyleBackColor = True
        '
        'RIsencaoComboBox
        '
        Me.RIsencaoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "RIsencao", True))
        Me.RIsencaoComboBox.DataSource = Me.ISENCOES_IVABindingSource
        Me.RIsencaoComboBox.DisplayMember = "Mencao_Doc"
        Me.RIsencaoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RIsencaoComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.RIsencaoComboBox, "RIsencaoComboBox")
        Me.RIsencaoComboBox.Name = "RIsencaoComboBox"
        Me.RIsencaoComboBox.ValueMember = "Mencao_Doc"
        '
        'ISENCOES_IVABindingSource
        '
        Me.ISENCOES_IVABindingSource.DataMember = "ISENCOES_IVA"
        Me.ISENCOES_IVABindingSource.DataSource = Me.BrirobexDataSet
        '
        'Tipo_IVAComboBox
        '
        Me.Tipo_IVAComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Tipo_IVA", True))
        Me.Tipo_IVAComboBox.DataSource = Me.TIPOS_IVABindingSource
        Me.Tipo_IVAComboBox.DisplayMember = "Descricao"
        Me.Tipo_IVAComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tipo_IVAComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Tipo_IVAComboBox, "Tipo_IVAComboBox")
        Me.Tipo_IVAComboBox.Name = "Tipo_IVAComboBox"
        Me.Tipo_IVAComboBox.ValueMember = "Codigo"
        '
        'TIPOS_IVABindingSource
        '
        Me.TIPOS_IVABindingSource.DataMember = "TIPOS_IVA"
        Me.TIPOS_IVABindingSource.DataSource = Me.BrirobexDataSet
        '
        'Tipo_ClienteComboBox
        '
        Me.Tipo_ClienteComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Tipo_Cliente", True))
        Me.Tipo_ClienteComboBox.DataSource = Me.TIPOS_CLIENTEBindingSource
        Me.Tipo_ClienteComboBox.DisplayMember = "Descricao"
        Me.Tipo_ClienteComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tipo_ClienteComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Tipo_ClienteComboBox, "Tipo_ClienteComboBox")
        Me.Tipo_ClienteComboBox.Name = "Tipo_ClienteComboBox"
        Me.Tipo_ClienteComboBox.ValueMember = "Codigo"
        '
        'TIPOS_CLIENTEBindingSource
        '
        Me.TIPOS_CLIENTEBindingSource.DataMember = "TIPOS_CLIENTE"
        Me.TIPOS_CLIENTEBindingSource.DataSource = Me.BrirobexDataSet
        '
        'NCopiasTextBox
        '
        Me.NCopiasTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "NCopias", True))
        resources.ApplyResources(Me.NCopiasTextBox, "NCopiasTextBox")
        Me.NCopiasTextBox.Name = "NCopiasTextBox"
        '
        'Serie_FacturasTextBox
        '
        Me.Serie_FacturasTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Serie_Facturas", True))
        resources.ApplyResources(Me.Serie_FacturasTextBox, "Serie_FacturasTextBox")
        Me.Serie_FacturasTextBox.Name = "Serie_FacturasTextBox"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Label14)
        Me.GroupBox6.Controls.Add(Label15)
        Me.GroupBox6.Controls.Add(Me.Percent_RetencaoTextbox)
        Me.GroupBox6.Controls.Add(Me.PagamentoComboBox)
        Me.GroupBox6.Controls.Add(Me.Grupo_ClientesComboBox)
        Me.GroupBox6.Controls.Add(Tb_PrecosLabel)
        Me.GroupBox6.Controls.Add(Me.Tb_PrecosComboBox)
        Me.GroupBox6.Controls.Add(Label4)
        Me.GroupBox6.Controls.Add(Label3)
        Me.GroupBox6.Controls.Add(Zona_ClienteLabel)
        Me.GroupBox6.Controls.Add(Desconto_PPLabel)
        Me.GroupBox6.Controls.Add(Me.Desconto_PPTextBox)
        Me.GroupBox6.Controls.Add(Dias_PagamentoLabel)
        Me.GroupBox6.Controls.Add(Me.Dias_PagamentoTextBox)
        Me.GroupBox6.Controls.Add(Limite_CreditoLabel)
        Me.GroupBox6.Controls.Add(Me.Limite_CreditoTextBox)
        Me.GroupBox6.Controls.Add(PagamentoLabel)
        Me.GroupBox6.Controls.Add(Grupo_ClientesLabel)
        Me.GroupBox6.Controls.Add(Me.Zona_ClienteComboBox)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Percent_RetencaoTextbox
        '
        Me.Percent_RetencaoTextbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Percent_Retencao", True))
        resources.ApplyResources(Me.Percent_RetencaoTextbox, "Percent_RetencaoTextbox")
        Me.Percent_RetencaoTextbox.Name = "Percent_RetencaoTextbox"
        '
        'PagamentoComboBox
        '
        Me.PagamentoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Pagamento", True))
        Me.PagamentoComboBox.DataSource = Me.COND_PAGAMENTOBindingSource
        Me.PagamentoComboBox.DisplayMember = "Descricao"
        Me.PagamentoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PagamentoComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.PagamentoComboBox, "PagamentoComboBox")
        Me.PagamentoComboBox.Name = "PagamentoComboBox"
        Me.PagamentoComboBox.ValueMember = "Codigo"
        '
        'COND_PAGAMENTOBindingSource
        '
        Me.COND_PAGAMENTOBindingSource.DataMember = "COND_PAGAMENTO"
        Me.COND_PAGAMENTOBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Grupo_ClientesComboBox
        '
        Me.Grupo_ClientesComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Grupo_Clientes", True))
        Me.Grupo_ClientesComboBox.DataSource = Me.GRUPOS_CLIENTESBindingSource
        Me.Grupo_ClientesComboBox.DisplayMember = "Descricao"
        Me.Grupo_ClientesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Grupo_ClientesComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Grupo_ClientesComboBox, "Grupo_ClientesComboBox")
        Me.Grupo_ClientesComboBox.Name = "Grupo_ClientesComboBox"
        Me.Grupo_ClientesComboBox.ValueMember = "Codigo"
        '
        'GRUPOS_CLIENTESBindingSource
        '
        Me.GRUPOS_CLIENTESBindingSource.DataMember = "GRUPOS_CLIENTES"
        Me.GRUPOS_CLIENTESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Tb_PrecosComboBox
        '
        Me.Tb_PrecosComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Tb_Precos", True))
        Me.Tb_PrecosComboBox.DataSource = Me.TBPRECOS_CBBindingSource
        Me.Tb_PrecosComboBox.DisplayMember = "Descricao"
        Me.Tb_PrecosComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tb_PrecosComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Tb_PrecosComboBox, "Tb_PrecosComboBox")
        Me.Tb_PrecosComboBox.Name = "Tb_PrecosComboBox"
        Me.Tb_PrecosComboBox.ValueMember = "ID"
        '
        'TBPRECOS_CBBindingSource
        '
        Me.TBPRECOS_CBBindingSource.DataMember = "TBPRECOS_CB"
        Me.TBPRECOS_CBBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Desconto_PPTextBox
        '
        Me.Desconto_PPTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Desconto_PP", True))
        resources.ApplyResources(Me.Desconto_PPTextBox, "Desconto_PPTextBox")
        Me.Desconto_PPTextBox.Name = "Desconto_PPTextBox"
        '
        'Dias_PagamentoTextBox
        '
        Me.Dias_PagamentoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Dias_Pagamento", True))
        resources.ApplyResources(Me.Dias_PagamentoTextBox, "Dias_PagamentoTextBox")
        Me.Dias_PagamentoTextBox.Name = "Dias_PagamentoTextBox"
        '
        'Limite_CreditoTextBox
        '
        Me.Limite_CreditoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Limite_Credito", True))
        resources.ApplyResources(Me.Limite_CreditoTextBox, "Limite_CreditoTextBox")
        Me.Limite_CreditoTextBox.Name = "Limite_CreditoTextBox"
        '
        'Zona_ClienteComboBox
        '
        Me.Zona_ClienteComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CLIENTESBindingSource, "Zona_Cliente", True))
        Me.Zona_ClienteComboBox.DataSource = Me.ZONASBindingSource
        Me.Zona_ClienteComboBox.DisplayMember = "Descricao"
        Me.Zona_ClienteComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Zona_ClienteComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Zona_ClienteComboBox, "Zona_ClienteComboBox")
        Me.Zona_ClienteComboBox.Name = "Zona_ClienteComboBox"
        Me.Zona_ClienteComboBox.ValueMember = "Codigo"
        '
        'ZONASBindingSource
        '
        Me.ZONASBindingSource.DataMember = "ZONAS"
        Me.ZONASBindingSource.DataSource = Me.BrirobexDataSet
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.TIPO_RAPPELDataGridView)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.Button4)
        Me.TabPage5.Controls.Add(Tipo_RappelLabel)
        Me.TabPage5.Controls.Add(Me.Tipo_RappelTextBox)
        Me.TabPage5.Controls.Add(Preco_GrossistaLabel)
        Me.TabPage5.Controls.Add(Me.Preco_GrossistaCheckBox)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Label12)
        Me.GroupBox12.Controls.Add(Label11)
        Me.GroupBox12.Controls.Add(Desconto_1Label)
        Me.GroupBox12.Controls.Add(Me.Desconto_1TextBox)
        Me.GroupBox12.Controls.Add(Desconto_2Label)
        Me.GroupBox12.Controls.Add(Me.Desconto_2TextBox)
        Me.GroupBox12.Controls.Add(Label1)
        Me.GroupBox12.Controls.Add(Label2)
        Me.GroupBox12.Controls.Add(Me.Desconto_3TextBox)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'Desconto_1TextBox
        '
        Me.Desconto_1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Desconto_1", True))
        resources.ApplyResources(Me.Desconto_1TextBox, "Desconto_1TextBox")
        Me.Desconto_1TextBox.Name = "Desconto_1TextBox"
        '
        'Desconto_2TextBox
        '
        Me.Desconto_2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Desconto_2", True))
        resources.ApplyResources(Me.Desconto_2TextBox, "Desconto_2TextBox")
        Me.Desconto_2TextBox.Name = "Desconto_2TextBox"
        '
        'Desconto_3TextBox
        '
        Me.Desconto_3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Desconto_3", True))
        resources.ApplyResources(Me.Desconto_3TextBox, "Desconto_3TextBox")
        Me.Desconto_3TextBox.Name = "Desconto_3TextBox"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Label13)
        Me.GroupBox11.Controls.Add(DescVTpLabel)
        Me.GroupBox11.Controls.Add(Me.DescVTpTextBox)
        Me.GroupBox11.Controls.Add(DescVSLabel)
        Me.GroupBox11.Controls.Add(Me.DescVSTextBox)
        Me.GroupBox11.Controls.Add(Me.DescVDTextBox)
        Me.GroupBox11.Controls.Add(DescVDLabel)
        Me.GroupBox11.Controls.Add(Me.DescVTTextBox)
        Me.GroupBox11.Controls.Add(DescVTLabel)
        Me.GroupBox11.Controls.Add(Label9)
        Me.GroupBox11.Controls.Add(Me.DescPCTextBox)
        Me.GroupBox11.Controls.Add(Label8)
        Me.GroupBox11.Controls.Add(DescPCLabel)
        Me.GroupBox11.Controls.Add(Label7)
        Me.GroupBox11.Controls.Add(Label6)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'DescVTpTextBox
        '
        Me.DescVTpTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "DescVTp", True))
        resources.ApplyResources(Me.DescVTpTextBox, "DescVTpTextBox")
        Me.DescVTpTextBox.Name = "DescVTpTextBox"
        '
        'DescVSTextBox
        '
        Me.DescVSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "DescVS", True))
        resources.ApplyResources(Me.DescVSTextBox, "DescVSTextBox")
        Me.DescVSTextBox.Name = "DescVSTextBox"
        '
        'DescVDTextBox
        '
        Me.DescVDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "DescVD", True))
        resources.ApplyResources(Me.DescVDTextBox, "DescVDTextBox")
        Me.DescVDTextBox.Name = "DescVDTextBox"
        '
        'DescVTTextBox
        '
        Me.DescVTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "DescVT", True))
        resources.ApplyResources(Me.DescVTTextBox, "DescVTTextBox")
        Me.DescVTTextBox.Name = "DescVTTextBox"
        '
        'DescPCTextBox
        '
        Me.DescPCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "DescPC", True))
        resources.ApplyResources(Me.DescPCTextBox, "DescPCTextBox")
        Me.DescPCTextBox.Name = "DescPCTextBox"
        '
        'TIPO_RAPPELDataGridView
        '
        Me.TIPO_RAPPELDataGridView.AllowUserToAddRows = False
        Me.TIPO_RAPPELDataGridView.AllowUserToDeleteRows = False
        Me.TIPO_RAPPELDataGridView.AllowUserToResizeColumns = False
        Me.TIPO_RAPPELDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Beige
        Me.TIPO_RAPPELDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.TIPO_RAPPELDataGridView.AutoGenerateColumns = False
        Me.TIPO_RAPPELDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.TIPO_RAPPELDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TIPO_RAPPELDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        Me.TIPO_RAPPELDataGridView.DataSource = Me.TIPO_RAPPELBindingSource
        resources.ApplyResources(Me.TIPO_RAPPELDataGridView, "TIPO_RAPPELDataGridView")
        Me.TIPO_RAPPELDataGridView.MultiSelect = False
        Me.TIPO_RAPPELDataGridView.Name = "TIPO_RAPPELDataGridView"
        Me.TIPO_RAPPELDataGridView.ReadOnly = True
        Me.TIPO_RAPPELDataGridView.RowHeadersVisible = False
        Me.TIPO_RAPPELDataGridView.RowTemplate.Height = 25
        Me.TIPO_RAPPELDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Limite_Inf"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Limite_Sup"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Desconto"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18")
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'TIPO_RAPPELBindingSource
        '
        Me.TIPO_RAPPELBindingSource.DataMember = "TIPO_RAPPEL"
        Me.TIPO_RAPPELBindingSource.DataSource = Me.BrirobexDataSet
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.DESCONTOS_CLIENTES_WORKSDataGridView)
        Me.GroupBox10.Controls.Add(Me.Label10)
        Me.GroupBox10.Controls.Add(Me.Panel2)
        Me.GroupBox10.Controls.Add(Me.Button2)
        Me.GroupBox10.Controls.Add(Me.ToolStrip1)
        Me.GroupBox10.Controls.Add(CodCliLabel)
        Me.GroupBox10.Controls.Add(Me.CodCliTextBox)
        Me.GroupBox10.Controls.Add(CodWorkLabel)
        Me.GroupBox10.Controls.Add(Me.CodWorkTextBox)
        Me.GroupBox10.Controls.Add(DescontoLabel)
        Me.GroupBox10.Controls.Add(Me.DescontoTextBox)
        Me.GroupBox10.Controls.Add(Me.Nome_ClienteTextBox2)
        Me.GroupBox10.Controls.Add(Me.PrecoCheckBox)
        Me.GroupBox10.Controls.Add(Me.IdTextBox)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'DESCONTOS_CLIENTES_WORKSDataGridView
        '
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.AllowUserToAddRows = False
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.AllowUserToDeleteRows = False
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Beige
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.AutoGenerateColumns = False
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewCheckBoxColumn1})
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.DataSource = Me.DESCONTOS_CLIENTES_WORKSBindingSource
        resources.ApplyResources(Me.DESCONTOS_CLIENTES_WORKSDataGridView, "DESCONTOS_CLIENTES_WORKSDataGridView")
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.MultiSelect = False
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.Name = "DESCONTOS_CLIENTES_WORKSDataGridView"
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.ReadOnly = True
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.RowHeadersVisible = False
        Me.DESCONTOS_CLIENTES_WORKSDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Id"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CodCli"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CodWork"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Desconto"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Nome_Cliente"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Preco"
        resources.ApplyResources(Me.DataGridViewCheckBoxColumn1, "DataGridViewCheckBoxColumn1")
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        '
        'DESCONTOS_CLIENTES_WORKSBindingSource
        '
        Me.DESCONTOS_CLIENTES_WORKSBindingSource.DataMember = "DESCONTOS_CLIENTES_WORKS"
        Me.DESCONTOS_CLIENTES_WORKSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.DataGridView2)
        Me.Panel2.Controls.Add(Me.MenuStrip1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Beige
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripTextBox2})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoToolStripMenuItem, Me.DescriçãoToolStripMenuItem})
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.find1
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'CódigoToolStripMenuItem
        '
        Me.CódigoToolStripMenuItem.Name = "CódigoToolStripMenuItem"
        resources.ApplyResources(Me.CódigoToolStripMenuItem, "CódigoToolStripMenuItem")
        '
        'DescriçãoToolStripMenuItem
        '
        Me.DescriçãoToolStripMenuItem.Checked = True
        Me.DescriçãoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DescriçãoToolStripMenuItem.Name = "DescriçãoToolStripMenuItem"
        resources.ApplyResources(Me.DescriçãoToolStripMenuItem, "DescriçãoToolStripMenuItem")
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.ToolStripTextBox2, "ToolStripTextBox2")
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton6, Me.ToolStripButton7})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.add
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.save
        resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.cancel
        resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
        Me.ToolStripButton7.Name = "ToolStripButton7"
        '
        'CodCliTextBox
        '
        Me.CodCliTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DESCONTOS_CLIENTES_WORKSBindingSource, "CodCli", True))
        resources.ApplyResources(Me.CodCliTextBox, "CodCliTextBox")
        Me.CodCliTextBox.Name = "CodCliTextBox"
        Me.CodCliTextBox.ReadOnly = True
        '
        'CodWorkTextBox
        '
        Me.CodWorkTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DESCONTOS_CLIENTES_WORKSBindingSource, "CodWork", True))
        resources.ApplyResources(Me.CodWorkTextBox, "CodWorkTextBox")
        Me.CodWorkTextBox.Name = "CodWorkTextBox"
        Me.CodWorkTextBox.ReadOnly = True
        '
        'DescontoTextBox
        '
        Me.DescontoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DESCONTOS_CLIENTES_WORKSBindingSource, "Desconto", True))
        resources.ApplyResources(Me.DescontoTextBox, "DescontoTextBox")
        Me.DescontoTextBox.Name = "DescontoTextBox"
        '
        'Nome_ClienteTextBox2
        '
        Me.Nome_ClienteTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DESCONTOS_CLIENTES_WORKSBindingSource, "Nome_Cliente", True))
        resources.ApplyResources(Me.Nome_ClienteTextBox2, "Nome_ClienteTextBox2")
        Me.Nome_ClienteTextBox2.Name = "Nome_ClienteTextBox2"
        Me.Nome_ClienteTextBox2.ReadOnly = True
        '
        'PrecoCheckBox
        '
        Me.PrecoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.DESCONTOS_CLIENTES_WORKSBindingSource, "Preco", True))
        resources.ApplyResources(Me.PrecoCheckBox, "PrecoCheckBox")
        Me.PrecoCheckBox.Name = "PrecoCheckBox"
        Me.PrecoCheckBox.UseVisualStyleBackColor = True
        '
        'IdTextBox
        '
        Me.IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DESCONTOS_CLIENTES_WORKSBindingSource, "Id", True))
        resources.ApplyResources(Me.IdTextBox, "IdTextBox")
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.ReadOnly = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Tipo_RappelTextBox
        '
        Me.Tipo_RappelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Tipo_Rappel", True))
        resources.ApplyResources(Me.Tipo_RappelTextBox, "Tipo_RappelTextBox")
        Me.Tipo_RappelTextBox.Name = "Tipo_RappelTextBox"
        '
        'Preco_GrossistaCheckBox
        '
        Me.Preco_GrossistaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CLIENTESBindingSource, "Preco_Grossista", True))
        resources.ApplyResources(Me.Preco_GrossistaCheckBox, "Preco_GrossistaCheckBox")
        Me.Preco_GrossistaCheckBox.Name = "Preco_GrossistaCheckBox"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.UsaPBaseClienteCheckBox)
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'UsaPBaseClienteCheckBox
        '
        Me.UsaPBaseClienteCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CLIENTESBindingSource, "UsaPBaseCliente", True))
        resources.ApplyResources(Me.UsaPBaseClienteCheckBox, "UsaPBaseClienteCheckBox")
        Me.UsaPBaseClienteCheckBox.Name = "UsaPBaseClienteCheckBox"
        Me.UsaPBaseClienteCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Controls.Add(Vd_Duplo_Preco_BaseLabel)
        Me.GroupBox15.Controls.Add(Me.Vd_Duplo_Preco_BaseTextBox)
        Me.GroupBox15.Controls.Add(Caixa_BaseLabel)
        Me.GroupBox15.Controls.Add(Me.Caixa_BaseComboBox)
        Me.GroupBox15.Controls.Add(Vd_Duplo_BaseLabel)
        Me.GroupBox15.Controls.Add(Me.Vd_Duplo_BaseComboBox)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'Vd_Duplo_Preco_BaseTextBox
        '
        Me.Vd_Duplo_Preco_BaseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Vd_Duplo_Preco_Base", True))
        resources.ApplyResources(Me.Vd_Duplo_Preco_BaseTextBox, "Vd_Duplo_Preco_BaseTextBox")
        Me.Vd_Duplo_Preco_BaseTextBox.Name = "Vd_Duplo_Preco_BaseTextBox"
        '
        'Caixa_BaseComboBox
        '
        Me.Caixa_BaseComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Caixa_Base", True))
        Me.Caixa_BaseComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Caixa_BaseComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Caixa_BaseComboBox, "Caixa_BaseComboBox")
        Me.Caixa_BaseComboBox.Name = "Caixa_BaseComboBox"
        '
        'Vd_Duplo_BaseComboBox
        '
        Me.Vd_Duplo_BaseComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Vd_Duplo_Base", True))
        Me.Vd_Duplo_BaseComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Vd_Duplo_BaseComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Vd_Duplo_BaseComboBox, "Vd_Duplo_BaseComboBox")
        Me.Vd_Duplo_BaseComboBox.Name = "Vd_Duplo_BaseComboBox"
        '
        'GroupBox14
        '
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Controls.Add(Me.TextBox5)
        Me.GroupBox14.Controls.Add(Label28)
        Me.GroupBox14.Controls.Add(Me.TextBox43)
        Me.GroupBox14.Controls.Add(Label71)
        Me.GroupBox14.Controls.Add(Label72)
        Me.GroupBox14.Controls.Add(Me.TextBox44)
        Me.GroupBox14.Controls.Add(Me.TextBox45)
        Me.GroupBox14.Controls.Add(Label73)
        Me.GroupBox14.Controls.Add(Me.TextBox46)
        Me.GroupBox14.Controls.Add(Label74)
        Me.GroupBox14.Controls.Add(Me.TextBox47)
        Me.GroupBox14.Controls.Add(Label75)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Multiplo_Laminado", True))
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'TextBox43
        '
        Me.TextBox43.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Multiplo_Impresso", True))
        resources.ApplyResources(Me.TextBox43, "TextBox43")
        Me.TextBox43.Name = "TextBox43"
        '
        'TextBox44
        '
        Me.TextBox44.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Multiplo_Duplo", True))
        resources.ApplyResources(Me.TextBox44, "TextBox44")
        Me.TextBox44.Name = "TextBox44"
        '
        'TextBox45
        '
        Me.TextBox45.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Multiplo_Simples", True))
        resources.ApplyResources(Me.TextBox45, "TextBox45")
        Me.TextBox45.Name = "TextBox45"
        '
        'TextBox46
        '
        Me.TextBox46.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Multiplo_Triplo", True))
        resources.ApplyResources(Me.TextBox46, "TextBox46")
        Me.TextBox46.Name = "TextBox46"
        '
        'TextBox47
        '
        Me.TextBox47.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Multiplo_Temperado", True))
        resources.ApplyResources(Me.TextBox47, "TextBox47")
        Me.TextBox47.Name = "TextBox47"
        '
        'GroupBox13
        '
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Controls.Add(Label21)
        Me.GroupBox13.Controls.Add(Label22)
        Me.GroupBox13.Controls.Add(Me.TextBox2)
        Me.GroupBox13.Controls.Add(Label23)
        Me.GroupBox13.Controls.Add(Label25)
        Me.GroupBox13.Controls.Add(Me.TextBox3)
        Me.GroupBox13.Controls.Add(Me.TextBox4)
        Me.GroupBox13.Controls.Add(Label26)
        Me.GroupBox13.Controls.Add(Label27)
        Me.GroupBox13.Controls.Add(Label65)
        Me.GroupBox13.Controls.Add(Label66)
        Me.GroupBox13.Controls.Add(Me.TextBox40)
        Me.GroupBox13.Controls.Add(Label67)
        Me.GroupBox13.Controls.Add(Label68)
        Me.GroupBox13.Controls.Add(Me.TextBox41)
        Me.GroupBox13.Controls.Add(Me.TextBox42)
        Me.GroupBox13.Controls.Add(Label69)
        Me.GroupBox13.Controls.Add(Label70)
        Me.GroupBox13.Controls.Add(Label40)
        Me.GroupBox13.Controls.Add(Label41)
        Me.GroupBox13.Controls.Add(Me.TextBox10)
        Me.GroupBox13.Controls.Add(AgrDimensionaisMinLabel)
        Me.GroupBox13.Controls.Add(Label42)
        Me.GroupBox13.Controls.Add(Me.AgrDimensionaisMinTextBox)
        Me.GroupBox13.Controls.Add(Label43)
        Me.GroupBox13.Controls.Add(Label24)
        Me.GroupBox13.Controls.Add(Me.TextBox11)
        Me.GroupBox13.Controls.Add(Label44)
        Me.GroupBox13.Controls.Add(Label45)
        Me.GroupBox13.Controls.Add(Me.AreaVSminTextBox)
        Me.GroupBox13.Controls.Add(Me.TextBox13)
        Me.GroupBox13.Controls.Add(Label16)
        Me.GroupBox13.Controls.Add(Label46)
        Me.GroupBox13.Controls.Add(Label17)
        Me.GroupBox13.Controls.Add(Label47)
        Me.GroupBox13.Controls.Add(Me.AreaVTminTextBox)
        Me.GroupBox13.Controls.Add(Me.TextBox14)
        Me.GroupBox13.Controls.Add(Label18)
        Me.GroupBox13.Controls.Add(Label32)
        Me.GroupBox13.Controls.Add(Label19)
        Me.GroupBox13.Controls.Add(Label37)
        Me.GroupBox13.Controls.Add(Me.AreaTempMinTextbox)
        Me.GroupBox13.Controls.Add(Me.TextBox8)
        Me.GroupBox13.Controls.Add(Label29)
        Me.GroupBox13.Controls.Add(Label38)
        Me.GroupBox13.Controls.Add(Label20)
        Me.GroupBox13.Controls.Add(Label39)
        Me.GroupBox13.Controls.Add(Me.AgrAMVSTextBox)
        Me.GroupBox13.Controls.Add(Me.TextBox9)
        Me.GroupBox13.Controls.Add(AgrAMVSLabel)
        Me.GroupBox13.Controls.Add(Label31)
        Me.GroupBox13.Controls.Add(Label30)
        Me.GroupBox13.Controls.Add(LimAgrAMVSLabel)
        Me.GroupBox13.Controls.Add(Me.LimAgrAMVSTextBox)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "LimAgrAMVL", True))
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AgrAMVL", True))
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AreaVLmin", True))
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        '
        'TextBox40
        '
        Me.TextBox40.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "LimAgrAMVI", True))
        resources.ApplyResources(Me.TextBox40, "TextBox40")
        Me.TextBox40.Name = "TextBox40"
        '
        'TextBox41
        '
        Me.TextBox41.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AgrAMVI", True))
        resources.ApplyResources(Me.TextBox41, "TextBox41")
        Me.TextBox41.Name = "TextBox41"
        '
        'TextBox42
        '
        Me.TextBox42.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AreaVImin", True))
        resources.ApplyResources(Me.TextBox42, "TextBox42")
        Me.TextBox42.Name = "TextBox42"
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "LimAgrAMVTMP", True))
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.Name = "TextBox10"
        '
        'AgrDimensionaisMinTextBox
        '
        Me.AgrDimensionaisMinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AreaVDmin", True))
        resources.ApplyResources(Me.AgrDimensionaisMinTextBox, "AgrDimensionaisMinTextBox")
        Me.AgrDimensionaisMinTextBox.Name = "AgrDimensionaisMinTextBox"
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AgrAMVTMP", True))
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'AreaVSminTextBox
        '
        Me.AreaVSminTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AreaVSmin", True))
        resources.ApplyResources(Me.AreaVSminTextBox, "AreaVSminTextBox")
        Me.AreaVSminTextBox.Name = "AreaVSminTextBox"
        '
        'TextBox13
        '
        Me.TextBox13.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "LimAgrAMVT", True))
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.Name = "TextBox13"
        '
        'AreaVTminTextBox
        '
        Me.AreaVTminTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AreaVTmin", True))
        resources.ApplyResources(Me.AreaVTminTextBox, "AreaVTminTextBox")
        Me.AreaVTminTextBox.Name = "AreaVTminTextBox"
        '
        'TextBox14
        '
        Me.TextBox14.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AgrAMVT", True))
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.Name = "TextBox14"
        '
        'AreaTempMinTextbox
        '
        Me.AreaTempMinTextbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AreaVTempMin", True))
        resources.ApplyResources(Me.AreaTempMinTextbox, "AreaTempMinTextbox")
        Me.AreaTempMinTextbox.Name = "AreaTempMinTextbox"
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "LimAgrAMVD", True))
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        '
        'AgrAMVSTextBox
        '
        Me.AgrAMVSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AgrAMVS", True))
        resources.ApplyResources(Me.AgrAMVSTextBox, "AgrAMVSTextBox")
        Me.AgrAMVSTextBox.Name = "AgrAMVSTextBox"
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "AgrAMVD", True))
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.Name = "TextBox9"
        '
        'LimAgrAMVSTextBox
        '
        Me.LimAgrAMVSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "LimAgrAMVS", True))
        resources.ApplyResources(Me.LimAgrAMVSTextBox, "LimAgrAMVSTextBox")
        Me.LimAgrAMVSTextBox.Name = "LimAgrAMVSTextBox"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ObservacoesTextBox)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'ObservacoesTextBox
        '
        Me.ObservacoesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTESBindingSource, "Observacoes", True))
        resources.ApplyResources(Me.ObservacoesTextBox, "ObservacoesTextBox")
        Me.ObservacoesTextBox.Name = "ObservacoesTextBox"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox16)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Controls.Add(Me.ButtonX1)
        Me.GroupBox16.Controls.Add(Me.PictureBox1)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CLIENTESDataGridView)
        Me.Panel1.Controls.Add(Me.MenuStrip2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        resources.ApplyResources(Me.MenuStrip2, "MenuStrip2")
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesquisaToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'PesquisaToolStripMenuItem
        '
        Me.PesquisaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoClienteToolStripMenuItem, Me.NomeClienteToolStripMenuItem, Me.ToolStripMenuItem1})
        resources.ApplyResources(Me.PesquisaToolStripMenuItem, "PesquisaToolStripMenuItem")
        Me.PesquisaToolStripMenuItem.Name = "PesquisaToolStripMenuItem"
        '
        'CódigoClienteToolStripMenuItem
        '
        Me.CódigoClienteToolStripMenuItem.CheckOnClick = True
        Me.CódigoClienteToolStripMenuItem.Name = "CódigoClienteToolStripMenuItem"
        resources.ApplyResources(Me.CódigoClienteToolStripMenuItem, "CódigoClienteToolStripMenuItem")
        '
        'NomeClienteToolStripMenuItem
        '
        Me.NomeClienteToolStripMenuItem.Checked = True
        Me.NomeClienteToolStripMenuItem.CheckOnClick = True
        Me.NomeClienteToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NomeClienteToolStripMenuItem.Name = "NomeClienteToolStripMenuItem"
        resources.ApplyResources(Me.NomeClienteToolStripMenuItem, "NomeClienteToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BackColor = System.Drawing.Color.Beige
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        '
        'TIPOS_DESCONTOSBindingSource
        '
        Me.TIPOS_DESCONTOSBindingSource.DataMember = "TIPOS_DESCONTOS"
        Me.TIPOS_DESCONTOSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'CLIENTESTableAdapter
        '
        Me.CLIENTESTableAdapter.ClearBeforeFill = True
        '
        'PAISESTableAdapter
        '
        Me.PAISESTableAdapter.ClearBeforeFill = True
        '
        'TIPO_MOEDATableAdapter
        '
        Me.TIPO_MOEDATableAdapter.ClearBeforeFill = True
        '
        'COND_PAGAMENTOTableAdapter
        '
        Me.COND_PAGAMENTOTableAdapter.ClearBeforeFill = True
        '
        'TIPOS_DESCONTOSTableAdapter
        '
        Me.TIPOS_DESCONTOSTableAdapter.ClearBeforeFill = True
        '
        'ZONASTableAdapter
        '
        Me.ZONASTableAdapter.ClearBeforeFill = True
        '
        'TIPO_RAPPELTableAdapter
        '
        Me.TIPO_RAPPELTableAdapter.ClearBeforeFill = True
        '
        'GRUPOS_CLIENTESTableAdapter
        '
        Me.GRUPOS_CLIENTESTableAdapter.ClearBeforeFill = True
        '
        'TIPOS_IVATableAdapter
        '
        Me.TIPOS_IVATableAdapter.ClearBeforeFill = True
        '
        'TIPOS_CLIENTETableAdapter
        '
        Me.TIPOS_CLIENTETableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Me.COND_PAGAMENTOTableAdapter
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
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Me.GRUPOS_CLIENTESTableAdapter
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
        Me.TableAdapterManager.PAISESTableAdapter = Me.PAISESTableAdapter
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
        Me.TableAdapterManager.TBPRECOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.TIPO_MOEDATableAdapter = Me.TIPO_MOEDATableAdapter
        Me.TableAdapterManager.TIPO_RAPPELTableAdapter = Me.TIPO_RAPPELTableAdapter
        Me.TableAdapterManager.TIPOS_CLIENTETableAdapter = Me.TIPOS_CLIENTETableAdapter
        Me.TableAdapterManager.TIPOS_DESCONTOSTableAdapter = Me.TIPOS_DESCONTOSTableAdapter
        Me.TableAdapterManager.TIPOS_DESPESASTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Me.TIPOS_IVATableAdapter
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
        'TBPRECOS_CBTableAdapter
        '
        Me.TBPRECOS_CBTableAdapter.ClearBeforeFill = True
        '
        'DESCONTOS_CLIENTES_WORKSTableAdapter
        '
        Me.DESCONTOS_CLIENTES_WORKSTableAdapter.ClearBeforeFill = True
        '
        'ISENCOES_IVATableAdapter
        '
        Me.ISENCOES_IVATableAdapter.ClearBeforeFill = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Clientes
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CLIENTESBindingNavigator)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Clientes"
        CType(Me.CLIENTESBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CLIENTESBindingNavigator.ResumeLayout(False)
        Me.CLIENTESBindingNavigator.PerformLayout()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTESDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TIPO_MOEDABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PAISESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.ISENCOES_IVABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_IVABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_CLIENTEBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.COND_PAGAMENTOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRUPOS_CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBPRECOS_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZONASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.TIPO_RAPPELDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPO_RAPPELBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.DESCONTOS_CLIENTES_WORKSDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DESCONTOS_CLIENTES_WORKSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        CType(Me.TIPOS_DESCONTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
