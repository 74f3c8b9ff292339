Partial Class Configuracoes
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label16 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Configuracoes))
        Dim C_Vidro_SimpLabel As System.Windows.Forms.Label
        Dim C_Vidro_DupLabel As System.Windows.Forms.Label
        Dim C_TemperaLabel As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Usar_m2Label As System.Windows.Forms.Label
        Dim Usar_UnLabel As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim LocReportsExpressLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim LigarContabilidadeLabel As System.Windows.Forms.Label
        Dim ContabilidadeLabel As System.Windows.Forms.Label
        Dim ContPathLabel As System.Windows.Forms.Label
        Dim Percent_ExtraLabel As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim Modulo1Label As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label53 As System.Windows.Forms.Label
        Dim Label54 As System.Windows.Forms.Label
        Dim Label55 As System.Windows.Forms.Label
        Dim Label56 As System.Windows.Forms.Label
        Dim Label57 As System.Windows.Forms.Label
        Dim Label58 As System.Windows.Forms.Label
        Dim Label59 As System.Windows.Forms.Label
        Dim Label60 As System.Windows.Forms.Label
        Dim Label61 As System.Windows.Forms.Label
        Dim Label62 As System.Windows.Forms.Label
        Dim Label63 As System.Windows.Forms.Label
        Dim Label64 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim AgrDimensionaisMinLabel As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim AgrEnergeticoLabel As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label38 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim AgrAMVSLabel As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim LimAgrAMVSLabel As System.Windows.Forms.Label
        Dim Label65 As System.Windows.Forms.Label
        Dim Label66 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label68 As System.Windows.Forms.Label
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
        Dim Label82 As System.Windows.Forms.Label
        Dim SMTPLabel As System.Windows.Forms.Label
        Dim USERNAMELabel As System.Windows.Forms.Label
        Dim USERPASSLabel As System.Windows.Forms.Label
        Dim FROMEMAILLabel As System.Windows.Forms.Label
        Dim EMAILNOTIFICARLabel As System.Windows.Forms.Label
        Dim MoedaSecLabel As System.Windows.Forms.Label
        Dim Vendedor_DefaultLabel As System.Windows.Forms.Label
        Dim ChapaStockOrcamentosLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BtnSerials = New System.Windows.Forms.Button()
        Me.TIPOS_DOCUMENTOSDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TIPOS_DOCUMENTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.ABRVDOCSBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ABRVDOCSBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ChkDescStockAuto = New System.Windows.Forms.CheckBox()
        Me.CONFIGURACOESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Actualiza_Cambio_AutoCheckBox = New System.Windows.Forms.CheckBox()
        Me.ChapaStockOrcamentosTextBox = New System.Windows.Forms.TextBox()
        Me.Vendedor_DefaultComboBox = New System.Windows.Forms.ComboBox()
        Me.GRUPOS_CLIENTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MoedaSecComboBox = New System.Windows.Forms.ComboBox()
        Me.TIPO_MOEDABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.chkDesctonta_Topos_Perfil = New System.Windows.Forms.CheckBox()
        Me.FS_PagaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Percent_ExtraNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Usar_Lote_InternoCheckBox = New System.Windows.Forms.CheckBox()
        Me.Corta_Vidros_ExtraCheckBox = New System.Windows.Forms.CheckBox()
        Me.BloqCliAutoLmCreditoCheckBox = New System.Windows.Forms.CheckBox()
        Me.chkMemPrice = New System.Windows.Forms.CheckBox()
        Me.chkMemWork = New System.Windows.Forms.CheckBox()
        Me.DescontosTProdCheckBox = New System.Windows.Forms.CheckBox()
        Me.DescontosTotaisCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrintDocSeccaoCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.PTemperaCheckBox = New System.Windows.Forms.CheckBox()
        Me.PDuploCheckBox = New System.Windows.Forms.CheckBox()
        Me.PCorteCheckBox = New System.Windows.Forms.CheckBox()
        Me.chkVDescrProd = New System.Windows.Forms.CheckBox()
        Me.chkGuardaLinha = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LocReportsExpressTextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LocReportsTextBox = New System.Windows.Forms.TextBox()
        Me.Usar_PlanningCheckBox = New System.Windows.Forms.CheckBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Factura_MultiplosCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.AreaMinPrecoBaseCheckBox = New System.Windows.Forms.CheckBox()
        Me.ArredondaCmWorksCheckBox = New System.Windows.Forms.CheckBox()
        Me.AgravaAcumCheckBox = New System.Windows.Forms.CheckBox()
        Me.AgravaWorksCheckBox = New System.Windows.Forms.CheckBox()
        Me.chkARRcm = New System.Windows.Forms.CheckBox()
        Me.AgrEnergeticoTextBox = New System.Windows.Forms.TextBox()
        Me.Usar_AgravamentosCheckBox = New System.Windows.Forms.CheckBox()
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
        Me.BindingNavigator6 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.StockLIFORadioButton = New System.Windows.Forms.RadioButton()
        Me.StockFIFORadioButton = New System.Windows.Forms.RadioButton()
        Me.Usar_UnCheckBox = New System.Windows.Forms.CheckBox()
        Me.CAPACIDADES_PRODBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Usar_m2CheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.C_Vidro_Dup_UnTextBox = New System.Windows.Forms.TextBox()
        Me.C_Vidro_DupTextBox = New System.Windows.Forms.TextBox()
        Me.C_TemperaTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.C_Vidro_Simp_UnTextBox = New System.Windows.Forms.TextBox()
        Me.C_Vidro_SimpTextBox = New System.Windows.Forms.TextBox()
        Me.IDTextBox1 = New System.Windows.Forms.TextBox()
        Me.BindingNavigator2 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ContPathTextBox = New System.Windows.Forms.TextBox()
        Me.ContabilidadeComboBox = New System.Windows.Forms.ComboBox()
        Me.LigarContabilidadeCheckBox = New System.Windows.Forms.CheckBox()
        Me.BindingNavigator3 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvOptPwds = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.FROMEMAILTextBox = New System.Windows.Forms.TextBox()
        Me.SMTPTextBox = New System.Windows.Forms.TextBox()
        Me.USERNAMETextBox = New System.Windows.Forms.TextBox()
        Me.USERPASSTextBox = New System.Windows.Forms.TextBox()
        Me.NotificaLetrasReformarCheckBox = New System.Windows.Forms.CheckBox()
        Me.NotificaLetrasVencerCheckBox = New System.Windows.Forms.CheckBox()
        Me.NotificaChequesDescontarCheckBox = New System.Windows.Forms.CheckBox()
        Me.NotificaChequesDepositarCheckBox = New System.Windows.Forms.CheckBox()
        Me.EMAILNOTIFICARTextBox = New System.Windows.Forms.TextBox()
        Me.BindingNavigator7 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.ModulosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Descricao1TextBox = New System.Windows.Forms.TextBox()
        Me.Modulo1CheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DELETEPASSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PRODUTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.BindingNavigator4 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ABRVDOCSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PRODUTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PRODUTOSTableAdapter()
        Me.ABRVDOCSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ABRVDOCSTableAdapter()
        Me.DELETEPASSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.DELETEPASSTableAdapter()
        Me.CAPACIDADES_PRODTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CAPACIDADES_PRODTableAdapter()
        Me.CONFIGURACOESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CONFIGURACOESTableAdapter()
        Me.TIPOS_DOCUMENTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_DOCUMENTOSTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.ModulosTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ModulosTableAdapter()
        Me.TIPO_MOEDATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPO_MOEDATableAdapter()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GRUPOS_CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.GRUPOS_CLIENTESTableAdapter()
        Me.BtnSecurityAppAccess = New System.Windows.Forms.Button()
        Label16 = New System.Windows.Forms.Label()
        C_Vidro_SimpLabel = New System.Windows.Forms.Label()
        C_Vidro_DupLabel = New System.Windows.Forms.Label()
        C_TemperaLabel = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Usar_m2Label = New System.Windows.Forms.Label()
        Usar_UnLabel = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        LocReportsExpressLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        LigarContabilidadeLabel = New System.Windows.Forms.Label()
        ContabilidadeLabel = New System.Windows.Forms.Label()
        ContPathLabel = New System.Windows.Forms.Label()
        Percent_ExtraLabel = New System.Windows.Forms.Label()
        Label49 = New System.Windows.Forms.Label()
        Modulo1Label = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        Label53 = New System.Windows.Forms.Label()
        Label54 = New System.Windows.Forms.Label()
        Label55 = New System.Windows.Forms.Label()
        Label56 = New System.Windows.Forms.Label()
        Label57 = New System.Windows.Forms.Label()
        Label58 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        Label60 = New System.Windows.Forms.Label()
        Label61 = New System.Windows.Forms.Label()
        Label62 = New System.Windows.Forms.Label()
        Label63 = New System.Windows.Forms.Label()
        Label64 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        AgrDimensionaisMinLabel = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        AgrEnergeticoLabel = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label38 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        AgrAMVSLabel = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        LimAgrAMVSLabel = New System.Windows.Forms.Label()
        Label65 = New System.Windows.Forms.Label()
        Label66 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label68 = New System.Windows.Forms.Label()
        Label69 = New System.Windows.Forms.Label()
        Label70 = New System.Windows.Forms.Label()
        Label71 = New System.Windows.Forms.Label()
        Label72 = New System.Windows.Forms.Label()
        Label73 = New System.Windows.Forms.Label()
        Label74 = New System.Windows.Forms.Label()
        Label75 = New System.Windows.Forms.Label()
        Label76 = New System.Windows.Forms.Label()
        Label77 = New System.Windows.Forms.Label()
        Label78 = New System.Windows.Forms.Label()
        Label79 = New System.Windows.Forms.Label()
        Label80 = New System.Windows.Forms.Label()
        Label81 = New System.Windows.Forms.Label()
        Label82 = New System.Windows.Forms.Label()
        SMTPLabel = New System.Windows.Forms.Label()
        USERNAMELabel = New System.Windows.Forms.Label()
        USERPASSLabel = New System.Windows.Forms.Label()
        FROMEMAILLabel = New System.Windows.Forms.Label()
        EMAILNOTIFICARLabel = New System.Windows.Forms.Label()
        MoedaSecLabel = New System.Windows.Forms.Label()
        Vendedor_DefaultLabel = New System.Windows.Forms.Label()
        ChapaStockOrcamentosLabel = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TIPOS_DOCUMENTOSDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_DOCUMENTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ABRVDOCSBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ABRVDOCSBindingNavigator.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.CONFIGURACOESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRUPOS_CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPO_MOEDABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Percent_ExtraNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.BindingNavigator6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.CAPACIDADES_PRODBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.BindingNavigator3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator3.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvOptPwds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.BindingNavigator7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.ModulosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DELETEPASSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator4.SuspendLayout()
        CType(Me.ABRVDOCSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label16
        '
        resources.ApplyResources(Label16, "Label16")
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Name = "Label16"
        '
        'C_Vidro_SimpLabel
        '
        resources.ApplyResources(C_Vidro_SimpLabel, "C_Vidro_SimpLabel")
        C_Vidro_SimpLabel.Name = "C_Vidro_SimpLabel"
        '
        'C_Vidro_DupLabel
        '
        resources.ApplyResources(C_Vidro_DupLabel, "C_Vidro_DupLabel")
        C_Vidro_DupLabel.Name = "C_Vidro_DupLabel"
        '
        'C_TemperaLabel
        '
        resources.ApplyResources(C_TemperaLabel, "C_TemperaLabel")
        C_TemperaLabel.Name = "C_TemperaLabel"
        '
        'Label18
        '
        resources.ApplyResources(Label18, "Label18")
        Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Label19, "Label19")
        Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Label20, "Label20")
        Label20.Name = "Label20"
        '
        'Usar_m2Label
        '
        resources.ApplyResources(Usar_m2Label, "Usar_m2Label")
        Usar_m2Label.Name = "Usar_m2Label"
        '
        'Usar_UnLabel
        '
        resources.ApplyResources(Usar_UnLabel, "Usar_UnLabel")
        Usar_UnLabel.Name = "Usar_UnLabel"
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
        'Label33
        '
        resources.ApplyResources(Label33, "Label33")
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Label34, "Label34")
        Label34.BackColor = System.Drawing.Color.Transparent
        Label34.Name = "Label34"
        '
        'Label35
        '
        resources.ApplyResources(Label35, "Label35")
        Label35.BackColor = System.Drawing.Color.Transparent
        Label35.Name = "Label35"
        '
        'Label36
        '
        resources.ApplyResources(Label36, "Label36")
        Label36.BackColor = System.Drawing.Color.Transparent
        Label36.Name = "Label36"
        '
        'LocReportsExpressLabel
        '
        resources.ApplyResources(LocReportsExpressLabel, "LocReportsExpressLabel")
        LocReportsExpressLabel.Name = "LocReportsExpressLabel"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'LigarContabilidadeLabel
        '
        resources.ApplyResources(LigarContabilidadeLabel, "LigarContabilidadeLabel")
        LigarContabilidadeLabel.Name = "LigarContabilidadeLabel"
        '
        'ContabilidadeLabel
        '
        resources.ApplyResources(ContabilidadeLabel, "ContabilidadeLabel")
        ContabilidadeLabel.Name = "ContabilidadeLabel"
        '
        'ContPathLabel
        '
        resources.ApplyResources(ContPathLabel, "ContPathLabel")
        ContPathLabel.Name = "ContPathLabel"
        '
        'Percent_ExtraLabel
        '
        resources.ApplyResources(Percent_ExtraLabel, "Percent_ExtraLabel")
        Percent_ExtraLabel.Name = "Percent_ExtraLabel"
        '
        'Label49
        '
        resources.ApplyResources(Label49, "Label49")
        Label49.Name = "Label49"
        '
        'Modulo1Label
        '
        resources.ApplyResources(Modulo1Label, "Modulo1Label")
        Modulo1Label.Name = "Modulo1Label"
        '
        'Label50
        '
        resources.ApplyResources(Label50, "Label50")
        Label50.Name = "Label50"
        '
        'Label51
        '
        resources.ApplyResources(Label51, "Label51")
        Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Label52, "Label52")
        Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Label53, "Label53")
        Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Label54, "Label54")
        Label54.Name = "Label54"
        '
        'Label55
        '
        resources.ApplyResources(Label55, "Label55")
        Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Label56, "Label56")
        Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Label57, "Label57")
        Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Label58, "Label58")
        Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Label59, "Label59")
        Label59.Name = "Label59"
        '
        'Label60
        '
        resources.ApplyResources(Label60, "Label60")
        Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Label61, "Label61")
        Label61.Name = "Label61"
        '
        'Label62
        '
        resources.ApplyResources(Label62, "Label62")
        Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Label63, "Label63")
        Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Label64, "Label64")
        Label64.Name = "Label64"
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
        'AgrEnergeticoLabel
        '
        resources.ApplyResources(AgrEnergeticoLabel, "AgrEnergeticoLabel")
        AgrEnergeticoLabel.Name = "AgrEnergeticoLabel"
        '
        'Label44
        '
        resources.ApplyResources(Label44, "Label44")
        Label44.Name = "Label44"
        '
        'Label25
        '
        resources.ApplyResources(Label25, "Label25")
        Label25.Name = "Label25"
        '
        'Label45
        '
        resources.ApplyResources(Label45, "Label45")
        Label45.Name = "Label45"
        '
        'Label8
        '
        resources.ApplyResources(Label8, "Label8")
        Label8.Name = "Label8"
        '
        'Label46
        '
        resources.ApplyResources(Label46, "Label46")
        Label46.Name = "Label46"
        '
        'Label9
        '
        resources.ApplyResources(Label9, "Label9")
        Label9.Name = "Label9"
        '
        'Label47
        '
        resources.ApplyResources(Label47, "Label47")
        Label47.Name = "Label47"
        '
        'Label10
        '
        resources.ApplyResources(Label10, "Label10")
        Label10.Name = "Label10"
        '
        'Label32
        '
        resources.ApplyResources(Label32, "Label32")
        Label32.Name = "Label32"
        '
        'Label11
        '
        resources.ApplyResources(Label11, "Label11")
        Label11.Name = "Label11"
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
        'Label17
        '
        resources.ApplyResources(Label17, "Label17")
        Label17.Name = "Label17"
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
        'Label76
        '
        resources.ApplyResources(Label76, "Label76")
        Label76.Name = "Label76"
        '
        'Label77
        '
        resources.ApplyResources(Label77, "Label77")
        Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Label78, "Label78")
        Label78.Name = "Label78"
        '
        'Label79
        '
        resources.ApplyResources(Label79, "Label79")
        Label79.Name = "Label79"
        '
        'Label80
        '
        resources.ApplyResources(Label80, "Label80")
        Label80.Name = "Label80"
        '
        'Label81
        '
        resources.ApplyResources(Label81, "Label81")
        Label81.Name = "Label81"
        '
        'Label82
        '
        resources.ApplyResources(Label82, "Label82")
        Label82.Name = "Label82"
        '
        'SMTPLabel
        '
        resources.ApplyResources(SMTPLabel, "SMTPLabel")
        SMTPLabel.Name = "SMTPLabel"
        '
        'USERNAMELabel
        '
        resources.ApplyResources(USERNAMELabel, "USERNAMELabel")
        USERNAMELabel.Name = "USERNAMELabel"
        '
        'USERPASSLabel
        '
        resources.ApplyResources(USERPASSLabel, "USERPASSLabel")
        USERPASSLabel.Name = "USERPASSLabel"
        '
        'FROMEMAILLabel
        '
        resources.ApplyResources(FROMEMAILLabel, "FROMEMAILLabel")
        FROMEMAILLabel.Name = "FROMEMAILLabel"
        '
        'EMAILNOTIFICARLabel
        '
        resources.ApplyResources(EMAILNOTIFICARLabel, "EMAILNOTIFICARLabel")
        EMAILNOTIFICARLabel.Name = "EMAILNOTIFICARLabel"
        '
        'MoedaSecLabel
        '
        resources.ApplyResources(MoedaSecLabel, "MoedaSecLabel")
        MoedaSecLabel.Name = "MoedaSecLabel"
        '
        'Vendedor_DefaultLabel
        '
        resources.ApplyResources(Vendedor_DefaultLabel, "Vendedor_DefaultLabel")
        Vendedor_DefaultLabel.Name = "Vendedor_DefaultLabel"
        '
        'ChapaStockOrcamentosLabel
        '
        resources.ApplyResources(ChapaStockOrcamentosLabel, "ChapaStockOrcamentosLabel")
        ChapaStockOrcamentosLabel.Name = "ChapaStockOrcamentosLabel"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.Name = "Label3"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.BtnSerials)
        Me.TabPage1.Controls.Add(Me.TIPOS_DOCUMENTOSDataGridView)
        Me.TabPage1.Controls.Add(Me.ABRVDOCSBindingNavigator)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BtnSerials
        '
        resources.ApplyResources(Me.BtnSerials, "BtnSerials")
        Me.BtnSerials.ForeColor = System.Drawing.Color.Green
        Me.BtnSerials.Name = "BtnSerials"
        Me.BtnSerials.UseVisualStyleBackColor = True
        '
        'TIPOS_DOCUMENTOSDataGridView
        '
        Me.TIPOS_DOCUMENTOSDataGridView.AllowUserToAddRows = False
        Me.TIPOS_DOCUMENTOSDataGridView.AllowUserToDeleteRows = False
        Me.TIPOS_DOCUMENTOSDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.TIPOS_DOCUMENTOSDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.TIPOS_DOCUMENTOSDataGridView, "TIPOS_DOCUMENTOSDataGridView")
        Me.TIPOS_DOCUMENTOSDataGridView.AutoGenerateColumns = False
        Me.TIPOS_DOCUMENTOSDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.TIPOS_DOCUMENTOSDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TIPOS_DOCUMENTOSDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.TIPOS_DOCUMENTOSDataGridView.DataSource = Me.TIPOS_DOCUMENTOSBindingSource
        Me.TIPOS_DOCUMENTOSDataGridView.MultiSelect = False
        Me.TIPOS_DOCUMENTOSDataGridView.Name = "TIPOS_DOCUMENTOSDataGridView"
        Me.TIPOS_DOCUMENTOSDataGridView.RowHeadersVisible = False
        Me.TIPOS_DOCUMENTOSDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TIPOS_DOCUMENTOSDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Codigo_Auto"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Abreviatura"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Contador"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "NCopias"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'TIPOS_DOCUMENTOSBindingSource
        '
        Me.TIPOS_DOCUMENTOSBindingSource.DataMember = "TIPOS_DOCUMENTOS"
        Me.TIPOS_DOCUMENTOSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ABRVDOCSBindingNavigator
        '
        Me.ABRVDOCSBindingNavigator.AddNewItem = Nothing
        Me.ABRVDOCSBindingNavigator.AllowMerge = False
        Me.ABRVDOCSBindingNavigator.BackgroundImage = My.Resources.Resources.NewGreen1
        resources.ApplyResources(Me.ABRVDOCSBindingNavigator, "ABRVDOCSBindingNavigator")
        Me.ABRVDOCSBindingNavigator.BindingSource = Me.TIPOS_DOCUMENTOSBindingSource
        Me.ABRVDOCSBindingNavigator.CountItem = Nothing
        Me.ABRVDOCSBindingNavigator.DeleteItem = Nothing
        Me.ABRVDOCSBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ABRVDOCSBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ABRVDOCSBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABRVDOCSBindingNavigatorSaveItem})
        Me.ABRVDOCSBindingNavigator.MoveFirstItem = Nothing
        Me.ABRVDOCSBindingNavigator.MoveLastItem = Nothing
        Me.ABRVDOCSBindingNavigator.MoveNextItem = Nothing
        Me.ABRVDOCSBindingNavigator.MovePreviousItem = Nothing
        Me.ABRVDOCSBindingNavigator.Name = "ABRVDOCSBindingNavigator"
        Me.ABRVDOCSBindingNavigator.PositionItem = Nothing
        Me.ABRVDOCSBindingNavigator.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ABRVDOCSBindingNavigatorSaveItem
        '
        Me.ABRVDOCSBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ABRVDOCSBindingNavigatorSaveItem, "ABRVDOCSBindingNavigatorSaveItem")
        Me.ABRVDOCSBindingNavigatorSaveItem.Name = "ABRVDOCSBindingNavigatorSaveItem"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.ChkDescStockAuto)
        Me.TabPage3.Controls.Add(Me.Actualiza_Cambio_AutoCheckBox)
        Me.TabPage3.Controls.Add(ChapaStockOrcamentosLabel)
        Me.TabPage3.Controls.Add(Me.ChapaStockOrcamentosTextBox)
        Me.TabPage3.Controls.Add(Vendedor_DefaultLabel)
        Me.TabPage3.Controls.Add(Me.Vendedor_DefaultComboBox)
        Me.TabPage3.Controls.Add(Me.CheckBox1)
        Me.TabPage3.Controls.Add(MoedaSecLabel)
        Me.TabPage3.Controls.Add(Me.MoedaSecComboBox)
        Me.TabPage3.Controls.Add(Me.chkDesctonta_Topos_Perfil)
        Me.TabPage3.Controls.Add(Me.FS_PagaCheckBox)
        Me.TabPage3.Controls.Add(Me.Percent_ExtraNumericUpDown)
        Me.TabPage3.Controls.Add(Label49)
        Me.TabPage3.Controls.Add(Percent_ExtraLabel)
        Me.TabPage3.Controls.Add(Me.Usar_Lote_InternoCheckBox)
        Me.TabPage3.Controls.Add(Me.Corta_Vidros_ExtraCheckBox)
        Me.TabPage3.Controls.Add(Me.BloqCliAutoLmCreditoCheckBox)
        Me.TabPage3.Controls.Add(Me.chkMemPrice)
        Me.TabPage3.Controls.Add(Me.chkMemWork)
        Me.TabPage3.Controls.Add(Me.DescontosTProdCheckBox)
        Me.TabPage3.Controls.Add(Me.DescontosTotaisCheckBox)
        Me.TabPage3.Controls.Add(Me.PrintDocSeccaoCheckBox)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.chkVDescrProd)
        Me.TabPage3.Controls.Add(Me.chkGuardaLinha)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.Usar_PlanningCheckBox)
        Me.TabPage3.Controls.Add(Me.BindingNavigator1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ChkDescStockAuto
        '
        Me.ChkDescStockAuto.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "DescStockAuto", True))
        resources.ApplyResources(Me.ChkDescStockAuto, "ChkDescStockAuto")
        Me.ChkDescStockAuto.Name = "ChkDescStockAuto"
        Me.ChkDescStockAuto.UseVisualStyleBackColor = True
        '
        'CONFIGURACOESBindingSource
        '
        Me.CONFIGURACOESBindingSource.DataMember = "CONFIGURACOES"
        Me.CONFIGURACOESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Actualiza_Cambio_AutoCheckBox
        '
        Me.Actualiza_Cambio_AutoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Actualiza_Cambio_Auto", True))
        resources.ApplyResources(Me.Actualiza_Cambio_AutoCheckBox, "Actualiza_Cambio_AutoCheckBox")
        Me.Actualiza_Cambio_AutoCheckBox.Name = "Actualiza_Cambio_AutoCheckBox"
        Me.Actualiza_Cambio_AutoCheckBox.UseVisualStyleBackColor = True
        '
        'ChapaStockOrcamentosTextBox
        '
        Me.ChapaStockOrcamentosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "ChapaStockOrcamentos", True))
        resources.ApplyResources(Me.ChapaStockOrcamentosTextBox, "ChapaStockOrcamentosTextBox")
        Me.ChapaStockOrcamentosTextBox.Name = "ChapaStockOrcamentosTextBox"
        '
        'Vendedor_DefaultComboBox
        '
        Me.Vendedor_DefaultComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CONFIGURACOESBindingSource, "Vendedor_Default", True))
        Me.Vendedor_DefaultComboBox.DataSource = Me.GRUPOS_CLIENTESBindingSource
        Me.Vendedor_DefaultComboBox.DisplayMember = "Descricao"
        Me.Vendedor_DefaultComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Vendedor_DefaultComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.Vendedor_DefaultComboBox, "Vendedor_DefaultComboBox")
        Me.Vendedor_DefaultComboBox.Name = "Vendedor_DefaultComboBox"
        Me.Vendedor_DefaultComboBox.ValueMember = "Codigo"
        '
        'GRUPOS_CLIENTESBindingSource
        '
        Me.GRUPOS_CLIENTESBindingSource.DataMember = "GRUPOS_CLIENTES"
        Me.GRUPOS_CLIENTESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'CheckBox1
        '
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Usar_Lote_Interno_Pecas", True))
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MoedaSecComboBox
        '
        Me.MoedaSecComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CONFIGURACOESBindingSource, "MoedaSec", True))
        Me.MoedaSecComboBox.DataSource = Me.TIPO_MOEDABindingSource
        Me.MoedaSecComboBox.DisplayMember = "Descricao"
        Me.MoedaSecComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MoedaSecComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.MoedaSecComboBox, "MoedaSecComboBox")
        Me.MoedaSecComboBox.Name = "MoedaSecComboBox"
        Me.MoedaSecComboBox.ValueMember = "Codigo"
        '
        'TIPO_MOEDABindingSource
        '
        Me.TIPO_MOEDABindingSource.DataMember = "TIPO_MOEDA"
        Me.TIPO_MOEDABindingSource.DataSource = Me.BrirobexDataSet
        '
        'chkDesctonta_Topos_Perfil
        '
        Me.chkDesctonta_Topos_Perfil.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Desconta_Topos_Perfil", True))
        resources.ApplyResources(Me.chkDesctonta_Topos_Perfil, "chkDesctonta_Topos_Perfil")
        Me.chkDesctonta_Topos_Perfil.Name = "chkDesctonta_Topos_Perfil"
        Me.chkDesctonta_Topos_Perfil.UseVisualStyleBackColor = True
        '
        'FS_PagaCheckBox
        '
        Me.FS_PagaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "FS_Paga", True))
        resources.ApplyResources(Me.FS_PagaCheckBox, "FS_PagaCheckBox")
        Me.FS_PagaCheckBox.Name = "FS_PagaCheckBox"
        Me.FS_PagaCheckBox.UseVisualStyleBackColor = True
        '
        'Percent_ExtraNumericUpDown
        '
        Me.Percent_ExtraNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CONFIGURACOESBindingSource, "Percent_Extra", True))
        resources.ApplyResources(Me.Percent_ExtraNumericUpDown, "Percent_ExtraNumericUpDown")
        Me.Percent_ExtraNumericUpDown.Name = "Percent_ExtraNumericUpDown"
        '
        'Usar_Lote_InternoCheckBox
        '
        Me.Usar_Lote_InternoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Usar_Lote_Interno", True))
        resources.ApplyResources(Me.Usar_Lote_InternoCheckBox, "Usar_Lote_InternoCheckBox")
        Me.Usar_Lote_InternoCheckBox.Name = "Usar_Lote_InternoCheckBox"
        Me.Usar_Lote_InternoCheckBox.UseVisualStyleBackColor = True
        '
        'Corta_Vidros_ExtraCheckBox
        '
        Me.Corta_Vidros_ExtraCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Corta_Vidros_Extra", True))
        resources.ApplyResources(Me.Corta_Vidros_ExtraCheckBox, "Corta_Vidros_ExtraCheckBox")
        Me.Corta_Vidros_ExtraCheckBox.Name = "Corta_Vidros_ExtraCheckBox"
        Me.Corta_Vidros_ExtraCheckBox.UseVisualStyleBackColor = True
        '
        'BloqCliAutoLmCreditoCheckBox
        '
        Me.BloqCliAutoLmCreditoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "BloqCliAutoLmCredito", True))
        resources.ApplyResources(Me.BloqCliAutoLmCreditoCheckBox, "BloqCliAutoLmCreditoCheckBox")
        Me.BloqCliAutoLmCreditoCheckBox.Name = "BloqCliAutoLmCreditoCheckBox"
        Me.BloqCliAutoLmCreditoCheckBox.UseVisualStyleBackColor = True
        '
        'chkMemPrice
        '
        resources.ApplyResources(Me.chkMemPrice, "chkMemPrice")
        Me.chkMemPrice.Name = "chkMemPrice"
        Me.chkMemPrice.UseVisualStyleBackColor = True
        '
        'chkMemWork
        '
        resources.ApplyResources(Me.chkMemWork, "chkMemWork")
        Me.chkMemWork.Name = "chkMemWork"
        Me.chkMemWork.UseVisualStyleBackColor = True
        '
        'DescontosTProdCheckBox
        '
        Me.DescontosTProdCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "DescontosTProd", True))
        resources.ApplyResources(Me.DescontosTProdCheckBox, "DescontosTProdCheckBox")
        Me.DescontosTProdCheckBox.Name = "DescontosTProdCheckBox"
        Me.DescontosTProdCheckBox.UseVisualStyleBackColor = True
        '
        'DescontosTotaisCheckBox
        '
        Me.DescontosTotaisCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "DescontosTotais", True))
        resources.ApplyResources(Me.DescontosTotaisCheckBox, "DescontosTotaisCheckBox")
        Me.DescontosTotaisCheckBox.Name = "DescontosTotaisCheckBox"
        Me.DescontosTotaisCheckBox.UseVisualStyleBackColor = True
        '
        'PrintDocSeccaoCheckBox
        '
        Me.PrintDocSeccaoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "PrintDocSeccao", True))
        resources.ApplyResources(Me.PrintDocSeccaoCheckBox, "PrintDocSeccaoCheckBox")
        Me.PrintDocSeccaoCheckBox.Name = "PrintDocSeccaoCheckBox"
        Me.PrintDocSeccaoCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.PTemperaCheckBox)
        Me.GroupBox9.Controls.Add(Me.PDuploCheckBox)
        Me.GroupBox9.Controls.Add(Me.PCorteCheckBox)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'PTemperaCheckBox
        '
        Me.PTemperaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "PTempera", True))
        resources.ApplyResources(Me.PTemperaCheckBox, "PTemperaCheckBox")
        Me.PTemperaCheckBox.Name = "PTemperaCheckBox"
        Me.PTemperaCheckBox.UseVisualStyleBackColor = True
        '
        'PDuploCheckBox
        '
        Me.PDuploCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "PDuplo", True))
        resources.ApplyResources(Me.PDuploCheckBox, "PDuploCheckBox")
        Me.PDuploCheckBox.Name = "PDuploCheckBox"
        Me.PDuploCheckBox.UseVisualStyleBackColor = True
        '
        'PCorteCheckBox
        '
        Me.PCorteCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "PCorte", True))
        resources.ApplyResources(Me.PCorteCheckBox, "PCorteCheckBox")
        Me.PCorteCheckBox.Name = "PCorteCheckBox"
        Me.PCorteCheckBox.UseVisualStyleBackColor = True
        '
        'chkVDescrProd
        '
        resources.ApplyResources(Me.chkVDescrProd, "chkVDescrProd")
        Me.chkVDescrProd.Name = "chkVDescrProd"
        Me.chkVDescrProd.UseVisualStyleBackColor = True
        '
        'chkGuardaLinha
        '
        resources.ApplyResources(Me.chkGuardaLinha, "chkGuardaLinha")
        Me.chkGuardaLinha.Name = "chkGuardaLinha"
        Me.chkGuardaLinha.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Label1)
        Me.GroupBox6.Controls.Add(LocReportsExpressLabel)
        Me.GroupBox6.Controls.Add(Me.LocReportsExpressTextBox)
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.Controls.Add(Me.LocReportsTextBox)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'LocReportsExpressTextBox
        '
        Me.LocReportsExpressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LocReportsExpress", True))
        resources.ApplyResources(Me.LocReportsExpressTextBox, "LocReportsExpressTextBox")
        Me.LocReportsExpressTextBox.Name = "LocReportsExpressTextBox"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'LocReportsTextBox
        '
        Me.LocReportsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LocReports", True))
        resources.ApplyResources(Me.LocReportsTextBox, "LocReportsTextBox")
        Me.LocReportsTextBox.Name = "LocReportsTextBox"
        '
        'Usar_PlanningCheckBox
        '
        Me.Usar_PlanningCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Usar_Planning", True))
        resources.ApplyResources(Me.Usar_PlanningCheckBox, "Usar_PlanningCheckBox")
        Me.Usar_PlanningCheckBox.Name = "Usar_PlanningCheckBox"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.AllowMerge = False
        resources.ApplyResources(Me.BindingNavigator1, "BindingNavigator1")
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7, Me.ToolStripButton8})
        Me.BindingNavigator1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
        Me.ToolStripButton7.Name = "ToolStripButton7"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton8, "ToolStripButton8")
        Me.ToolStripButton8.Name = "ToolStripButton8"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Factura_MultiplosCheckBox)
        Me.TabPage9.Controls.Add(Me.GroupBox14)
        Me.TabPage9.Controls.Add(Me.GroupBox10)
        Me.TabPage9.Controls.Add(Me.BindingNavigator6)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Factura_MultiplosCheckBox
        '
        Me.Factura_MultiplosCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Factura_Multiplos", True))
        resources.ApplyResources(Me.Factura_MultiplosCheckBox, "Factura_MultiplosCheckBox")
        Me.Factura_MultiplosCheckBox.Name = "Factura_MultiplosCheckBox"
        Me.Factura_MultiplosCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TextBox51)
        Me.GroupBox14.Controls.Add(Label82)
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
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'TextBox51
        '
        Me.TextBox51.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Multiplo_Laminado", True))
        resources.ApplyResources(Me.TextBox51, "TextBox51")
        Me.TextBox51.Name = "TextBox51"
        '
        'TextBox43
        '
        Me.TextBox43.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Multiplo_Impresso", True))
        resources.ApplyResources(Me.TextBox43, "TextBox43")
        Me.TextBox43.Name = "TextBox43"
        '
        'TextBox44
        '
        Me.TextBox44.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Multiplo_Duplo", True))
        resources.ApplyResources(Me.TextBox44, "TextBox44")
        Me.TextBox44.Name = "TextBox44"
        '
        'TextBox45
        '
        Me.TextBox45.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Multiplo_Simples", True))
        resources.ApplyResources(Me.TextBox45, "TextBox45")
        Me.TextBox45.Name = "TextBox45"
        '
        'TextBox46
        '
        Me.TextBox46.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Multiplo_Triplo", True))
        resources.ApplyResources(Me.TextBox46, "TextBox46")
        Me.TextBox46.Name = "TextBox46"
        '
        'TextBox47
        '
        Me.TextBox47.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Multiplo_Temperado", True))
        resources.ApplyResources(Me.TextBox47, "TextBox47")
        Me.TextBox47.Name = "TextBox47"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Label76)
        Me.GroupBox10.Controls.Add(Label77)
        Me.GroupBox10.Controls.Add(Me.TextBox48)
        Me.GroupBox10.Controls.Add(Label78)
        Me.GroupBox10.Controls.Add(Label79)
        Me.GroupBox10.Controls.Add(Me.TextBox49)
        Me.GroupBox10.Controls.Add(Me.TextBox50)
        Me.GroupBox10.Controls.Add(Label80)
        Me.GroupBox10.Controls.Add(Label81)
        Me.GroupBox10.Controls.Add(Label65)
        Me.GroupBox10.Controls.Add(Label66)
        Me.GroupBox10.Controls.Add(Me.TextBox40)
        Me.GroupBox10.Controls.Add(Label67)
        Me.GroupBox10.Controls.Add(Label68)
        Me.GroupBox10.Controls.Add(Me.TextBox41)
        Me.GroupBox10.Controls.Add(Me.TextBox42)
        Me.GroupBox10.Controls.Add(Label69)
        Me.GroupBox10.Controls.Add(Label70)
        Me.GroupBox10.Controls.Add(Me.AreaMinPrecoBaseCheckBox)
        Me.GroupBox10.Controls.Add(Me.ArredondaCmWorksCheckBox)
        Me.GroupBox10.Controls.Add(Me.AgravaAcumCheckBox)
        Me.GroupBox10.Controls.Add(Me.AgravaWorksCheckBox)
        Me.GroupBox10.Controls.Add(Me.chkARRcm)
        Me.GroupBox10.Controls.Add(Label40)
        Me.GroupBox10.Controls.Add(Me.AgrEnergeticoTextBox)
        Me.GroupBox10.Controls.Add(Label41)
        Me.GroupBox10.Controls.Add(Me.Usar_AgravamentosCheckBox)
        Me.GroupBox10.Controls.Add(Me.TextBox10)
        Me.GroupBox10.Controls.Add(AgrDimensionaisMinLabel)
        Me.GroupBox10.Controls.Add(Label42)
        Me.GroupBox10.Controls.Add(Me.AgrDimensionaisMinTextBox)
        Me.GroupBox10.Controls.Add(Label43)
        Me.GroupBox10.Controls.Add(Label24)
        Me.GroupBox10.Controls.Add(Me.TextBox11)
        Me.GroupBox10.Controls.Add(AgrEnergeticoLabel)
        Me.GroupBox10.Controls.Add(Label44)
        Me.GroupBox10.Controls.Add(Label25)
        Me.GroupBox10.Controls.Add(Label45)
        Me.GroupBox10.Controls.Add(Me.AreaVSminTextBox)
        Me.GroupBox10.Controls.Add(Me.TextBox13)
        Me.GroupBox10.Controls.Add(Label8)
        Me.GroupBox10.Controls.Add(Label46)
        Me.GroupBox10.Controls.Add(Label9)
        Me.GroupBox10.Controls.Add(Label47)
        Me.GroupBox10.Controls.Add(Me.AreaVTminTextBox)
        Me.GroupBox10.Controls.Add(Me.TextBox14)
        Me.GroupBox10.Controls.Add(Label10)
        Me.GroupBox10.Controls.Add(Label32)
        Me.GroupBox10.Controls.Add(Label11)
        Me.GroupBox10.Controls.Add(Label37)
        Me.GroupBox10.Controls.Add(Me.AreaTempMinTextbox)
        Me.GroupBox10.Controls.Add(Me.TextBox8)
        Me.GroupBox10.Controls.Add(Label29)
        Me.GroupBox10.Controls.Add(Label38)
        Me.GroupBox10.Controls.Add(Label17)
        Me.GroupBox10.Controls.Add(Label39)
        Me.GroupBox10.Controls.Add(Me.AgrAMVSTextBox)
        Me.GroupBox10.Controls.Add(Me.TextBox9)
        Me.GroupBox10.Controls.Add(AgrAMVSLabel)
        Me.GroupBox10.Controls.Add(Label31)
        Me.GroupBox10.Controls.Add(Label30)
        Me.GroupBox10.Controls.Add(LimAgrAMVSLabel)
        Me.GroupBox10.Controls.Add(Me.LimAgrAMVSTextBox)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'TextBox48
        '
        Me.TextBox48.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LimAgrAMVL", True))
        resources.ApplyResources(Me.TextBox48, "TextBox48")
        Me.TextBox48.Name = "TextBox48"
        '
        'TextBox49
        '
        Me.TextBox49.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrAMVL", True))
        resources.ApplyResources(Me.TextBox49, "TextBox49")
        Me.TextBox49.Name = "TextBox49"
        '
        'TextBox50
        '
        Me.TextBox50.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AreaVLmin", True))
        resources.ApplyResources(Me.TextBox50, "TextBox50")
        Me.TextBox50.Name = "TextBox50"
        '
        'TextBox40
        '
        Me.TextBox40.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LimAgrAMVI", True))
        resources.ApplyResources(Me.TextBox40, "TextBox40")
        Me.TextBox40.Name = "TextBox40"
        '
        'TextBox41
        '
        Me.TextBox41.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrAMVI", True))
        resources.ApplyResources(Me.TextBox41, "TextBox41")
        Me.TextBox41.Name = "TextBox41"
        '
        'TextBox42
        '
        Me.TextBox42.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AreaVImin", True))
        resources.ApplyResources(Me.TextBox42, "TextBox42")
        Me.TextBox42.Name = "TextBox42"
        '
        'AreaMinPrecoBaseCheckBox
        '
        Me.AreaMinPrecoBaseCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "AreaMinPrecoBase", True))
        resources.ApplyResources(Me.AreaMinPrecoBaseCheckBox, "AreaMinPrecoBaseCheckBox")
        Me.AreaMinPrecoBaseCheckBox.Name = "AreaMinPrecoBaseCheckBox"
        Me.AreaMinPrecoBaseCheckBox.UseVisualStyleBackColor = True
        '
        'ArredondaCmWorksCheckBox
        '
        Me.ArredondaCmWorksCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "ArredondaCmWorks", True))
        resources.ApplyResources(Me.ArredondaCmWorksCheckBox, "ArredondaCmWorksCheckBox")
        Me.ArredondaCmWorksCheckBox.Name = "ArredondaCmWorksCheckBox"
        Me.ArredondaCmWorksCheckBox.UseVisualStyleBackColor = True
        '
        'AgravaAcumCheckBox
        '
        Me.AgravaAcumCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "AgravaAcum", True))
        resources.ApplyResources(Me.AgravaAcumCheckBox, "AgravaAcumCheckBox")
        Me.AgravaAcumCheckBox.Name = "AgravaAcumCheckBox"
        Me.AgravaAcumCheckBox.UseVisualStyleBackColor = True
        '
        'AgravaWorksCheckBox
        '
        Me.AgravaWorksCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "AgravaWorks", True))
        resources.ApplyResources(Me.AgravaWorksCheckBox, "AgravaWorksCheckBox")
        Me.AgravaWorksCheckBox.Name = "AgravaWorksCheckBox"
        Me.AgravaWorksCheckBox.UseVisualStyleBackColor = True
        '
        'chkARRcm
        '
        resources.ApplyResources(Me.chkARRcm, "chkARRcm")
        Me.chkARRcm.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "ArredondaCm", True))
        Me.chkARRcm.Name = "chkARRcm"
        Me.chkARRcm.UseVisualStyleBackColor = True
        '
        'AgrEnergeticoTextBox
        '
        Me.AgrEnergeticoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrEnergetico", True))
        resources.ApplyResources(Me.AgrEnergeticoTextBox, "AgrEnergeticoTextBox")
        Me.AgrEnergeticoTextBox.Name = "AgrEnergeticoTextBox"
        '
        'Usar_AgravamentosCheckBox
        '
        Me.Usar_AgravamentosCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "Usar_Agravamentos", True))
        resources.ApplyResources(Me.Usar_AgravamentosCheckBox, "Usar_AgravamentosCheckBox")
        Me.Usar_AgravamentosCheckBox.Name = "Usar_AgravamentosCheckBox"
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LimAgrAMVTMP", True))
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.Name = "TextBox10"
        '
        'AgrDimensionaisMinTextBox
        '
        Me.AgrDimensionaisMinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrDimensionaisMin", True))
        resources.ApplyResources(Me.AgrDimensionaisMinTextBox, "AgrDimensionaisMinTextBox")
        Me.AgrDimensionaisMinTextBox.Name = "AgrDimensionaisMinTextBox"
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrAMVTMP", True))
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'AreaVSminTextBox
        '
        Me.AreaVSminTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AreaVSmin", True))
        resources.ApplyResources(Me.AreaVSminTextBox, "AreaVSminTextBox")
        Me.AreaVSminTextBox.Name = "AreaVSminTextBox"
        '
        'TextBox13
        '
        Me.TextBox13.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LimAgrAMVT", True))
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.Name = "TextBox13"
        '
        'AreaVTminTextBox
        '
        Me.AreaVTminTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AreaVTmin", True))
        resources.ApplyResources(Me.AreaVTminTextBox, "AreaVTminTextBox")
        Me.AreaVTminTextBox.Name = "AreaVTminTextBox"
        '
        'TextBox14
        '
        Me.TextBox14.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrAMVT", True))
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.Name = "TextBox14"
        '
        'AreaTempMinTextbox
        '
        Me.AreaTempMinTextbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "MinTemperado", True))
        resources.ApplyResources(Me.AreaTempMinTextbox, "AreaTempMinTextbox")
        Me.AreaTempMinTextbox.Name = "AreaTempMinTextbox"
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LimAgrAMVD", True))
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        '
        'AgrAMVSTextBox
        '
        Me.AgrAMVSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrAMVS", True))
        resources.ApplyResources(Me.AgrAMVSTextBox, "AgrAMVSTextBox")
        Me.AgrAMVSTextBox.Name = "AgrAMVSTextBox"
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "AgrAMVD", True))
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.Name = "TextBox9"
        '
        'LimAgrAMVSTextBox
        '
        Me.LimAgrAMVSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "LimAgrAMVS", True))
        resources.ApplyResources(Me.LimAgrAMVSTextBox, "LimAgrAMVSTextBox")
        Me.LimAgrAMVSTextBox.Name = "LimAgrAMVSTextBox"
        '
        'BindingNavigator6
        '
        Me.BindingNavigator6.AddNewItem = Nothing
        Me.BindingNavigator6.AllowMerge = False
        resources.ApplyResources(Me.BindingNavigator6, "BindingNavigator6")
        Me.BindingNavigator6.CountItem = Nothing
        Me.BindingNavigator6.DeleteItem = Nothing
        Me.BindingNavigator6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator6.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.BindingNavigator6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton12})
        Me.BindingNavigator6.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.BindingNavigator6.MoveFirstItem = Nothing
        Me.BindingNavigator6.MoveLastItem = Nothing
        Me.BindingNavigator6.MoveNextItem = Nothing
        Me.BindingNavigator6.MovePreviousItem = Nothing
        Me.BindingNavigator6.Name = "BindingNavigator6"
        Me.BindingNavigator6.PositionItem = Nothing
        Me.BindingNavigator6.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton12, "ToolStripButton12")
        Me.ToolStripButton12.Name = "ToolStripButton12"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Usar_UnLabel)
        Me.TabPage4.Controls.Add(Me.Usar_UnCheckBox)
        Me.TabPage4.Controls.Add(Usar_m2Label)
        Me.TabPage4.Controls.Add(Me.Usar_m2CheckBox)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.BindingNavigator2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.StockLIFORadioButton)
        Me.GroupBox8.Controls.Add(Me.StockFIFORadioButton)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'StockLIFORadioButton
        '
        Me.StockLIFORadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CONFIGURACOESBindingSource, "StockLIFO", True))
        resources.ApplyResources(Me.StockLIFORadioButton, "StockLIFORadioButton")
        Me.StockLIFORadioButton.Name = "StockLIFORadioButton"
        Me.StockLIFORadioButton.TabStop = True
        Me.StockLIFORadioButton.UseVisualStyleBackColor = True
        '
        'StockFIFORadioButton
        '
        Me.StockFIFORadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CONFIGURACOESBindingSource, "StockFIFO", True))
        resources.ApplyResources(Me.StockFIFORadioButton, "StockFIFORadioButton")
        Me.StockFIFORadioButton.Name = "StockFIFORadioButton"
        Me.StockFIFORadioButton.TabStop = True
        Me.StockFIFORadioButton.UseVisualStyleBackColor = True
        '
        'Usar_UnCheckBox
        '
        Me.Usar_UnCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CAPACIDADES_PRODBindingSource, "Usar_Un", True))
        resources.ApplyResources(Me.Usar_UnCheckBox, "Usar_UnCheckBox")
        Me.Usar_UnCheckBox.Name = "Usar_UnCheckBox"
        '
        'CAPACIDADES_PRODBindingSource
        '
        Me.CAPACIDADES_PRODBindingSource.DataMember = "CAPACIDADES_PROD"
        Me.CAPACIDADES_PRODBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Usar_m2CheckBox
        '
        Me.Usar_m2CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CAPACIDADES_PRODBindingSource, "Usar_m2", True))
        resources.ApplyResources(Me.Usar_m2CheckBox, "Usar_m2CheckBox")
        Me.Usar_m2CheckBox.Name = "Usar_m2CheckBox"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Label2)
        Me.GroupBox4.Controls.Add(Label3)
        Me.GroupBox4.Controls.Add(Label23)
        Me.GroupBox4.Controls.Add(Label22)
        Me.GroupBox4.Controls.Add(Me.C_Vidro_Dup_UnTextBox)
        Me.GroupBox4.Controls.Add(C_Vidro_DupLabel)
        Me.GroupBox4.Controls.Add(Me.C_Vidro_DupTextBox)
        Me.GroupBox4.Controls.Add(Me.C_TemperaTextBox)
        Me.GroupBox4.Controls.Add(Label19)
        Me.GroupBox4.Controls.Add(Label20)
        Me.GroupBox4.Controls.Add(C_TemperaLabel)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        '
        'C_Vidro_Dup_UnTextBox
        '
        Me.C_Vidro_Dup_UnTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CAPACIDADES_PRODBindingSource, "C_Vidro_Dup_Un", True))
        resources.ApplyResources(Me.C_Vidro_Dup_UnTextBox, "C_Vidro_Dup_UnTextBox")
        Me.C_Vidro_Dup_UnTextBox.Name = "C_Vidro_Dup_UnTextBox"
        Me.C_Vidro_Dup_UnTextBox.ReadOnly = True
        '
        'C_Vidro_DupTextBox
        '
        Me.C_Vidro_DupTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CAPACIDADES_PRODBindingSource, "C_Vidro_Dup", True))
        resources.ApplyResources(Me.C_Vidro_DupTextBox, "C_Vidro_DupTextBox")
        Me.C_Vidro_DupTextBox.Name = "C_Vidro_DupTextBox"
        Me.C_Vidro_DupTextBox.ReadOnly = True
        '
        'C_TemperaTextBox
        '
        Me.C_TemperaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CAPACIDADES_PRODBindingSource, "C_Tempera", True))
        resources.ApplyResources(Me.C_TemperaTextBox, "C_TemperaTextBox")
        Me.C_TemperaTextBox.Name = "C_TemperaTextBox"
        Me.C_TemperaTextBox.ReadOnly = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Label21)
        Me.GroupBox3.Controls.Add(Me.C_Vidro_Simp_UnTextBox)
        Me.GroupBox3.Controls.Add(Label18)
        Me.GroupBox3.Controls.Add(Me.C_Vidro_SimpTextBox)
        Me.GroupBox3.Controls.Add(C_Vidro_SimpLabel)
        Me.GroupBox3.Controls.Add(Me.IDTextBox1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'C_Vidro_Simp_UnTextBox
        '
        Me.C_Vidro_Simp_UnTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CAPACIDADES_PRODBindingSource, "C_Vidro_Simp_Un", True))
        resources.ApplyResources(Me.C_Vidro_Simp_UnTextBox, "C_Vidro_Simp_UnTextBox")
        Me.C_Vidro_Simp_UnTextBox.Name = "C_Vidro_Simp_UnTextBox"
        Me.C_Vidro_Simp_UnTextBox.ReadOnly = True
        '
        'C_Vidro_SimpTextBox
        '
        Me.C_Vidro_SimpTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CAPACIDADES_PRODBindingSource, "C_Vidro_Simp", True))
        resources.ApplyResources(Me.C_Vidro_SimpTextBox, "C_Vidro_SimpTextBox")
        Me.C_Vidro_SimpTextBox.Name = "C_Vidro_SimpTextBox"
        Me.C_Vidro_SimpTextBox.ReadOnly = True
        '
        'IDTextBox1
        '
        Me.IDTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CAPACIDADES_PRODBindingSource, "ID", True))
        resources.ApplyResources(Me.IDTextBox1, "IDTextBox1")
        Me.IDTextBox1.Name = "IDTextBox1"
        Me.IDTextBox1.ReadOnly = True
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.AddNewItem = Nothing
        Me.BindingNavigator2.AllowMerge = False
        resources.ApplyResources(Me.BindingNavigator2, "BindingNavigator2")
        Me.BindingNavigator2.BindingSource = Me.CAPACIDADES_PRODBindingSource
        Me.BindingNavigator2.CountItem = Nothing
        Me.BindingNavigator2.DeleteItem = Nothing
        Me.BindingNavigator2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripButton5})
        Me.BindingNavigator2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.BindingNavigator2.MoveFirstItem = Nothing
        Me.BindingNavigator2.MoveLastItem = Nothing
        Me.BindingNavigator2.MoveNextItem = Nothing
        Me.BindingNavigator2.MovePreviousItem = Nothing
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Nothing
        Me.BindingNavigator2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ListView1)
        Me.TabPage5.Controls.Add(Label16)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.HideSelection = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.ImageList1, "ImageList1")
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox5)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Name = "Label28"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button4)
        Me.TabPage7.Controls.Add(ContPathLabel)
        Me.TabPage7.Controls.Add(Me.ContPathTextBox)
        Me.TabPage7.Controls.Add(ContabilidadeLabel)
        Me.TabPage7.Controls.Add(Me.ContabilidadeComboBox)
        Me.TabPage7.Controls.Add(LigarContabilidadeLabel)
        Me.TabPage7.Controls.Add(Me.LigarContabilidadeCheckBox)
        Me.TabPage7.Controls.Add(Me.BindingNavigator3)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'ContPathTextBox
        '
        Me.ContPathTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "ContPath", True))
        resources.ApplyResources(Me.ContPathTextBox, "ContPathTextBox")
        Me.ContPathTextBox.Name = "ContPathTextBox"
        Me.ContPathTextBox.ReadOnly = True
        '
        'ContabilidadeComboBox
        '
        Me.ContabilidadeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Contabilidade", True))
        Me.ContabilidadeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ContabilidadeComboBox.FormattingEnabled = True
        Me.ContabilidadeComboBox.Items.AddRange(New Object() {resources.GetString("ContabilidadeComboBox.Items"), resources.GetString("ContabilidadeComboBox.Items1")})
        resources.ApplyResources(Me.ContabilidadeComboBox, "ContabilidadeComboBox")
        Me.ContabilidadeComboBox.Name = "ContabilidadeComboBox"
        '
        'LigarContabilidadeCheckBox
        '
        Me.LigarContabilidadeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "LigarContabilidade", True))
        resources.ApplyResources(Me.LigarContabilidadeCheckBox, "LigarContabilidadeCheckBox")
        Me.LigarContabilidadeCheckBox.Name = "LigarContabilidadeCheckBox"
        Me.LigarContabilidadeCheckBox.UseVisualStyleBackColor = True
        '
        'BindingNavigator3
        '
        Me.BindingNavigator3.AddNewItem = Nothing
        Me.BindingNavigator3.AllowMerge = False
        resources.ApplyResources(Me.BindingNavigator3, "BindingNavigator3")
        Me.BindingNavigator3.CountItem = Nothing
        Me.BindingNavigator3.DeleteItem = Nothing
        Me.BindingNavigator3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator3.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.BindingNavigator3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton6})
        Me.BindingNavigator3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.BindingNavigator3.MoveFirstItem = Nothing
        Me.BindingNavigator3.MoveLastItem = Nothing
        Me.BindingNavigator3.MoveNextItem = Nothing
        Me.BindingNavigator3.MovePreviousItem = Nothing
        Me.BindingNavigator3.Name = "BindingNavigator3"
        Me.BindingNavigator3.PositionItem = Nothing
        Me.BindingNavigator3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.BtnSecurityAppAccess)
        Me.TabPage8.Controls.Add(Me.GroupBox1)
        Me.TabPage8.Controls.Add(Me.GroupBox15)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.dgvOptPwds)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'dgvOptPwds
        '
        Me.dgvOptPwds.AllowUserToAddRows = False
        Me.dgvOptPwds.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.dgvOptPwds, "dgvOptPwds")
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOptPwds.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvOptPwds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(100, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOptPwds.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvOptPwds.EnableHeadersVisualStyles = False
        Me.dgvOptPwds.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvOptPwds.Name = "dgvOptPwds"
        Me.dgvOptPwds.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOptPwds.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Button11)
        Me.GroupBox15.Controls.Add(Me.Button6)
        Me.GroupBox15.Controls.Add(Me.Button8)
        Me.GroupBox15.Controls.Add(Me.Button7)
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'Button11
        '
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.Name = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button8
        '
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.GroupBox16)
        Me.TabPage10.Controls.Add(Me.NotificaLetrasReformarCheckBox)
        Me.TabPage10.Controls.Add(Me.NotificaLetrasVencerCheckBox)
        Me.TabPage10.Controls.Add(Me.NotificaChequesDescontarCheckBox)
        Me.TabPage10.Controls.Add(Me.NotificaChequesDepositarCheckBox)
        Me.TabPage10.Controls.Add(EMAILNOTIFICARLabel)
        Me.TabPage10.Controls.Add(Me.EMAILNOTIFICARTextBox)
        Me.TabPage10.Controls.Add(Me.BindingNavigator7)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Controls.Add(Me.FROMEMAILTextBox)
        Me.GroupBox16.Controls.Add(Me.SMTPTextBox)
        Me.GroupBox16.Controls.Add(FROMEMAILLabel)
        Me.GroupBox16.Controls.Add(SMTPLabel)
        Me.GroupBox16.Controls.Add(USERPASSLabel)
        Me.GroupBox16.Controls.Add(Me.USERNAMETextBox)
        Me.GroupBox16.Controls.Add(Me.USERPASSTextBox)
        Me.GroupBox16.Controls.Add(USERNAMELabel)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'FROMEMAILTextBox
        '
        Me.FROMEMAILTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "FROMEMAIL", True))
        resources.ApplyResources(Me.FROMEMAILTextBox, "FROMEMAILTextBox")
        Me.FROMEMAILTextBox.Name = "FROMEMAILTextBox"
        '
        'SMTPTextBox
        '
        Me.SMTPTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "SMTP", True))
        resources.ApplyResources(Me.SMTPTextBox, "SMTPTextBox")
        Me.SMTPTextBox.Name = "SMTPTextBox"
        '
        'USERNAMETextBox
        '
        Me.USERNAMETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "USERNAME", True))
        resources.ApplyResources(Me.USERNAMETextBox, "USERNAMETextBox")
        Me.USERNAMETextBox.Name = "USERNAMETextBox"
        '
        'USERPASSTextBox
        '
        Me.USERPASSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "USERPASS", True))
        resources.ApplyResources(Me.USERPASSTextBox, "USERPASSTextBox")
        Me.USERPASSTextBox.Name = "USERPASSTextBox"
        Me.USERPASSTextBox.UseSystemPasswordChar = True
        '
        'NotificaLetrasReformarCheckBox
        '
        Me.NotificaLetrasReformarCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "NotificaLetrasReformar", True))
        resources.ApplyResources(Me.NotificaLetrasReformarCheckBox, "NotificaLetrasReformarCheckBox")
        Me.NotificaLetrasReformarCheckBox.Name = "NotificaLetrasReformarCheckBox"
        Me.NotificaLetrasReformarCheckBox.UseVisualStyleBackColor = True
        '
        'NotificaLetrasVencerCheckBox
        '
        Me.NotificaLetrasVencerCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "NotificaLetrasVencer", True))
        resources.ApplyResources(Me.NotificaLetrasVencerCheckBox, "NotificaLetrasVencerCheckBox")
        Me.NotificaLetrasVencerCheckBox.Name = "NotificaLetrasVencerCheckBox"
        Me.NotificaLetrasVencerCheckBox.UseVisualStyleBackColor = True
        '
        'NotificaChequesDescontarCheckBox
        '
        Me.NotificaChequesDescontarCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "NotificaChequesDescontar", True))
        resources.ApplyResources(Me.NotificaChequesDescontarCheckBox, "NotificaChequesDescontarCheckBox")
        Me.NotificaChequesDescontarCheckBox.Name = "NotificaChequesDescontarCheckBox"
        Me.NotificaChequesDescontarCheckBox.UseVisualStyleBackColor = True
        '
        'NotificaChequesDepositarCheckBox
        '
        Me.NotificaChequesDepositarCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CONFIGURACOESBindingSource, "NotificaChequesDepositar", True))
        resources.ApplyResources(Me.NotificaChequesDepositarCheckBox, "NotificaChequesDepositarCheckBox")
        Me.NotificaChequesDepositarCheckBox.Name = "NotificaChequesDepositarCheckBox"
        Me.NotificaChequesDepositarCheckBox.UseVisualStyleBackColor = True
        '
        'EMAILNOTIFICARTextBox
        '
        Me.EMAILNOTIFICARTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "EMAILNOTIFICAR", True))
        resources.ApplyResources(Me.EMAILNOTIFICARTextBox, "EMAILNOTIFICARTextBox")
        Me.EMAILNOTIFICARTextBox.Name = "EMAILNOTIFICARTextBox"
        '
        'BindingNavigator7
        '
        Me.BindingNavigator7.AddNewItem = Nothing
        Me.BindingNavigator7.AllowMerge = False
        resources.ApplyResources(Me.BindingNavigator7, "BindingNavigator7")
        Me.BindingNavigator7.BindingSource = Me.CAPACIDADES_PRODBindingSource
        Me.BindingNavigator7.CountItem = Nothing
        Me.BindingNavigator7.DeleteItem = Nothing
        Me.BindingNavigator7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator7.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.BindingNavigator7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripSeparator1, Me.ToolStripButton15})
        Me.BindingNavigator7.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.BindingNavigator7.MoveFirstItem = Nothing
        Me.BindingNavigator7.MoveLastItem = Nothing
        Me.BindingNavigator7.MoveNextItem = Nothing
        Me.BindingNavigator7.MovePreviousItem = Nothing
        Me.BindingNavigator7.Name = "BindingNavigator7"
        Me.BindingNavigator7.PositionItem = Nothing
        Me.BindingNavigator7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton13, "ToolStripButton13")
        Me.ToolStripButton13.Name = "ToolStripButton13"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton14, "ToolStripButton14")
        Me.ToolStripButton14.Name = "ToolStripButton14"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton15, "ToolStripButton15")
        Me.ToolStripButton15.Name = "ToolStripButton15"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Controls.Add(Me.TextBox32)
        Me.GroupBox12.Controls.Add(Label57)
        Me.GroupBox12.Controls.Add(Me.CheckBox14)
        Me.GroupBox12.Controls.Add(Me.TextBox33)
        Me.GroupBox12.Controls.Add(Label58)
        Me.GroupBox12.Controls.Add(Me.CheckBox15)
        Me.GroupBox12.Controls.Add(Me.TextBox34)
        Me.GroupBox12.Controls.Add(Label59)
        Me.GroupBox12.Controls.Add(Me.CheckBox16)
        Me.GroupBox12.Controls.Add(Me.TextBox35)
        Me.GroupBox12.Controls.Add(Label60)
        Me.GroupBox12.Controls.Add(Me.CheckBox17)
        Me.GroupBox12.Controls.Add(Me.TextBox36)
        Me.GroupBox12.Controls.Add(Label61)
        Me.GroupBox12.Controls.Add(Me.CheckBox18)
        Me.GroupBox12.Controls.Add(Me.TextBox37)
        Me.GroupBox12.Controls.Add(Label62)
        Me.GroupBox12.Controls.Add(Me.CheckBox19)
        Me.GroupBox12.Controls.Add(Me.TextBox38)
        Me.GroupBox12.Controls.Add(Label63)
        Me.GroupBox12.Controls.Add(Me.CheckBox20)
        Me.GroupBox12.Controls.Add(Me.TextBox39)
        Me.GroupBox12.Controls.Add(Label64)
        Me.GroupBox12.Controls.Add(Me.CheckBox21)
        Me.GroupBox12.Controls.Add(Me.TextBox28)
        Me.GroupBox12.Controls.Add(Label53)
        Me.GroupBox12.Controls.Add(Me.CheckBox10)
        Me.GroupBox12.Controls.Add(Me.TextBox29)
        Me.GroupBox12.Controls.Add(Label54)
        Me.GroupBox12.Controls.Add(Me.CheckBox11)
        Me.GroupBox12.Controls.Add(Me.TextBox30)
        Me.GroupBox12.Controls.Add(Label55)
        Me.GroupBox12.Controls.Add(Me.CheckBox12)
        Me.GroupBox12.Controls.Add(Me.TextBox31)
        Me.GroupBox12.Controls.Add(Label56)
        Me.GroupBox12.Controls.Add(Me.CheckBox13)
        Me.GroupBox12.Controls.Add(Me.TextBox27)
        Me.GroupBox12.Controls.Add(Label52)
        Me.GroupBox12.Controls.Add(Me.CheckBox9)
        Me.GroupBox12.Controls.Add(Me.TextBox26)
        Me.GroupBox12.Controls.Add(Label51)
        Me.GroupBox12.Controls.Add(Me.CheckBox8)
        Me.GroupBox12.Controls.Add(Me.TextBox25)
        Me.GroupBox12.Controls.Add(Label50)
        Me.GroupBox12.Controls.Add(Me.CheckBox7)
        Me.GroupBox12.Controls.Add(Me.Descricao1TextBox)
        Me.GroupBox12.Controls.Add(Modulo1Label)
        Me.GroupBox12.Controls.Add(Me.Modulo1CheckBox)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'TextBox32
        '
        Me.TextBox32.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao11", True))
        resources.ApplyResources(Me.TextBox32, "TextBox32")
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        '
        'ModulosBindingSource
        '
        Me.ModulosBindingSource.DataMember = "Modulos"
        Me.ModulosBindingSource.DataSource = Me.BrirobexDataSet
        '
        'CheckBox14
        '
        Me.CheckBox14.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "AssRemota", True))
        resources.ApplyResources(Me.CheckBox14, "CheckBox14")
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'TextBox33
        '
        Me.TextBox33.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao10", True))
        resources.ApplyResources(Me.TextBox33, "TextBox33")
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        '
        'CheckBox15
        '
        Me.CheckBox15.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "AssTelefone", True))
        resources.ApplyResources(Me.CheckBox15, "CheckBox15")
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'TextBox34
        '
        Me.TextBox34.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao9", True))
        resources.ApplyResources(Me.TextBox34, "TextBox34")
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        '
        'CheckBox16
        '
        Me.CheckBox16.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo6", True))
        resources.ApplyResources(Me.CheckBox16, "CheckBox16")
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'TextBox35
        '
        Me.TextBox35.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao8", True))
        resources.ApplyResources(Me.TextBox35, "TextBox35")
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        '
        'CheckBox17
        '
        Me.CheckBox17.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo5", True))
        resources.ApplyResources(Me.CheckBox17, "CheckBox17")
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'TextBox36
        '
        Me.TextBox36.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao7", True))
        resources.ApplyResources(Me.TextBox36, "TextBox36")
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        '
        'CheckBox18
        '
        Me.CheckBox18.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo4", True))
        resources.ApplyResources(Me.CheckBox18, "CheckBox18")
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'TextBox37
        '
        Me.TextBox37.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao16", True))
        resources.ApplyResources(Me.TextBox37, "TextBox37")
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        '
        'CheckBox19
        '
        Me.CheckBox19.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo1", True))
        resources.ApplyResources(Me.CheckBox19, "CheckBox19")
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'TextBox38
        '
        Me.TextBox38.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao3B", True))
        resources.ApplyResources(Me.TextBox38, "TextBox38")
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        '
        'CheckBox20
        '
        Me.CheckBox20.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo3B", True))
        resources.ApplyResources(Me.CheckBox20, "CheckBox20")
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'TextBox39
        '
        Me.TextBox39.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao3A", True))
        resources.ApplyResources(Me.TextBox39, "TextBox39")
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        '
        'CheckBox21
        '
        Me.CheckBox21.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo3A", True))
        resources.ApplyResources(Me.CheckBox21, "CheckBox21")
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'TextBox28
        '
        Me.TextBox28.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao6", True))
        resources.ApplyResources(Me.TextBox28, "TextBox28")
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        '
        'CheckBox10
        '
        Me.CheckBox10.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo3", True))
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'TextBox29
        '
        Me.TextBox29.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao5", True))
        resources.ApplyResources(Me.TextBox29, "TextBox29")
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        '
        'CheckBox11
        '
        Me.CheckBox11.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo2", True))
        resources.ApplyResources(Me.CheckBox11, "CheckBox11")
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'TextBox30
        '
        Me.TextBox30.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao15", True))
        resources.ApplyResources(Me.TextBox30, "TextBox30")
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        '
        'CheckBox12
        '
        Me.CheckBox12.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "GuiasAT", True))
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'TextBox31
        '
        Me.TextBox31.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao1D", True))
        resources.ApplyResources(Me.TextBox31, "TextBox31")
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        '
        'CheckBox13
        '
        Me.CheckBox13.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo1D", True))
        resources.ApplyResources(Me.CheckBox13, "CheckBox13")
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'TextBox27
        '
        Me.TextBox27.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao4", True))
        resources.ApplyResources(Me.TextBox27, "TextBox27")
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        '
        'CheckBox9
        '
        Me.CheckBox9.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo1C", True))
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'TextBox26
        '
        Me.TextBox26.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao3", True))
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        '
        'CheckBox8
        '
        Me.CheckBox8.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo1B", True))
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'TextBox25
        '
        Me.TextBox25.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao2", True))
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        '
        'CheckBox7
        '
        Me.CheckBox7.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo1A", True))
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Descricao1TextBox
        '
        Me.Descricao1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ModulosBindingSource, "Descricao1", True))
        resources.ApplyResources(Me.Descricao1TextBox, "Descricao1TextBox")
        Me.Descricao1TextBox.Name = "Descricao1TextBox"
        Me.Descricao1TextBox.ReadOnly = True
        '
        'Modulo1CheckBox
        '
        Me.Modulo1CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ModulosBindingSource, "Modulo1", True))
        resources.ApplyResources(Me.Modulo1CheckBox, "Modulo1CheckBox")
        Me.Modulo1CheckBox.Name = "Modulo1CheckBox"
        Me.Modulo1CheckBox.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.GroupBox7)
        Me.TabPage11.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.Button10)
        Me.GroupBox7.Controls.Add(Me.PictureBox2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Button10
        '
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Button9
        '
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.Name = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'DELETEPASSBindingSource
        '
        Me.DELETEPASSBindingSource.DataMember = "DELETEPASS"
        Me.DELETEPASSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'PRODUTOSBindingSource
        '
        Me.PRODUTOSBindingSource.DataMember = "PRODUTOS"
        Me.PRODUTOSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Vd_Duplo_Preco_Base", True))
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Caixa_base", True))
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONFIGURACOESBindingSource, "Vd_Duplo_Base", True))
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        '
        'BindingNavigator4
        '
        Me.BindingNavigator4.AddNewItem = Nothing
        Me.BindingNavigator4.AllowMerge = False
        resources.ApplyResources(Me.BindingNavigator4, "BindingNavigator4")
        Me.BindingNavigator4.BindingSource = Me.PRODUTOSBindingSource
        Me.BindingNavigator4.CountItem = Nothing
        Me.BindingNavigator4.DeleteItem = Nothing
        Me.BindingNavigator4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator4.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.BindingNavigator4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton10, Me.ToolStripButton11})
        Me.BindingNavigator4.MoveFirstItem = Nothing
        Me.BindingNavigator4.MoveLastItem = Nothing
        Me.BindingNavigator4.MoveNextItem = Nothing
        Me.BindingNavigator4.MovePreviousItem = Nothing
        Me.BindingNavigator4.Name = "BindingNavigator4"
        Me.BindingNavigator4.PositionItem = Nothing
        Me.BindingNavigator4.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton10, "ToolStripButton10")
        Me.ToolStripButton10.Name = "ToolStripButton10"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton11, "ToolStripButton11")
        Me.ToolStripButton11.Name = "ToolStripButton11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Name = "Label12"
        '
        'TextBox12
        '
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        '
        'ABRVDOCSBindingSource
        '
        Me.ABRVDOCSBindingSource.AllowNew = True
        Me.ABRVDOCSBindingSource.DataMember = "ABRVDOCS"
        Me.ABRVDOCSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'PRODUTOSTableAdapter
        '
        Me.PRODUTOSTableAdapter.ClearBeforeFill = True
        '
        'ABRVDOCSTableAdapter
        '
        Me.ABRVDOCSTableAdapter.ClearBeforeFill = True
        '
        'DELETEPASSTableAdapter
        '
        Me.DELETEPASSTableAdapter.ClearBeforeFill = True
        '
        'CAPACIDADES_PRODTableAdapter
        '
        Me.CAPACIDADES_PRODTableAdapter.ClearBeforeFill = True
        '
        'CONFIGURACOESTableAdapter
        '
        Me.CONFIGURACOESTableAdapter.ClearBeforeFill = True
        '
        'TIPOS_DOCUMENTOSTableAdapter
        '
        Me.TIPOS_DOCUMENTOSTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.ABRVDOCSTableAdapter = Me.ABRVDOCSTableAdapter
        Me.TableAdapterManager.AGDIMENSIONAISTableAdapter = Nothing
        Me.TableAdapterManager.AGFORMASTableAdapter = Nothing
        Me.TableAdapterManager.AGRAVAMENTOS_LINHATableAdapter = Nothing
        Me.TableAdapterManager.ARMAZENSTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BANCOSTableAdapter = Nothing
        Me.TableAdapterManager.CAPACIDADES_PRODTableAdapter = Me.CAPACIDADES_PRODTableAdapter
        Me.TableAdapterManager.CATEGORIASTableAdapter = Nothing
        Me.TableAdapterManager.CAVALETESTableAdapter = Nothing
        Me.TableAdapterManager.CENTROSCUSTOSTableAdapter = Nothing
        Me.TableAdapterManager.CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter = Nothing
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter = Nothing
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Nothing
        Me.TableAdapterManager.CONFIGURACOESTableAdapter = Me.CONFIGURACOESTableAdapter
        Me.TableAdapterManager.CONTACTOSTableAdapter = Nothing
        Me.TableAdapterManager.CONTAS_SNCTableAdapter = Nothing
        Me.TableAdapterManager.CORESTableAdapter = Nothing
        Me.TableAdapterManager.CutTableAdapter = Nothing
        Me.TableAdapterManager.DELETEPASSTableAdapter = Me.DELETEPASSTableAdapter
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
        Me.TableAdapterManager.PRODUTOSTableAdapter = Me.PRODUTOSTableAdapter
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
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Me.TIPOS_DOCUMENTOSTableAdapter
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
        'ModulosTableAdapter
        '
        Me.ModulosTableAdapter.ClearBeforeFill = True
        '
        'TIPO_MOEDATableAdapter
        '
        Me.TIPO_MOEDATableAdapter.ClearBeforeFill = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GRUPOS_CLIENTESTableAdapter
        '
        Me.GRUPOS_CLIENTESTableAdapter.ClearBeforeFill = True
        '
        'BtnSecurityAppAccess
        '
        resources.ApplyResources(Me.BtnSecurityAppAccess, "BtnSecurityAppAccess")
        Me.BtnSecurityAppAccess.Name = "BtnSecurityAppAccess"
        Me.BtnSecurityAppAccess.UseVisualStyleBackColor = True
        '
        'Configuracoes
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Configuracoes"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.TIPOS_DOCUMENTOSDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_DOCUMENTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ABRVDOCSBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ABRVDOCSBindingNavigator.ResumeLayout(False)
        Me.ABRVDOCSBindingNavigator.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.CONFIGURACOESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRUPOS_CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPO_MOEDABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Percent_ExtraNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.BindingNavigator6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator6.ResumeLayout(False)
        Me.BindingNavigator6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.CAPACIDADES_PRODBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.BindingNavigator3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator3.ResumeLayout(False)
        Me.BindingNavigator3.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvOptPwds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.BindingNavigator7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator7.ResumeLayout(False)
        Me.BindingNavigator7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.ModulosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DELETEPASSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator4.ResumeLayout(False)
        Me.BindingNavigator4.PerformLayout()
        CType(Me.ABRVDOCSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
