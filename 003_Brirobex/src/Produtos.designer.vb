Partial Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DescricaoLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Produtos))
        Dim CategoriaLabel As System.Windows.Forms.Label
        Dim PesoLabel As System.Windows.Forms.Label
        Dim CorLabel As System.Windows.Forms.Label
        Dim EspessuraLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim ExistenciasLabel As System.Windows.Forms.Label
        Dim ArmazemLabel As System.Windows.Forms.Label
        Dim CavaleteLabel As System.Windows.Forms.Label
        Dim Med_XLabel As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Recorte_X1Label As System.Windows.Forms.Label
        Dim Recorte_X2Label As System.Windows.Forms.Label
        Dim Distancia_MinLabel As System.Windows.Forms.Label
        Dim Transv_XLabel As System.Windows.Forms.Label
        Dim Desperdicio_XLabel As System.Windows.Forms.Label
        Dim NotasLabel As System.Windows.Forms.Label
        Dim Transv_XYLabel As System.Windows.Forms.Label
        Dim DesperdicioLabel As System.Windows.Forms.Label
        Dim IVALabel As System.Windows.Forms.Label
        Dim UM_CompraLabel As System.Windows.Forms.Label
        Dim UM_VendaLabel As System.Windows.Forms.Label
        Dim CodFornecedorLabel As System.Windows.Forms.Label
        Dim PrecoLabel As System.Windows.Forms.Label
        Dim Data_InicialLabel As System.Windows.Forms.Label
        Dim Data_FinalLabel As System.Windows.Forms.Label
        Dim FixoLabel As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim CodAutoLabel As System.Windows.Forms.Label
        Dim CodProdutoLabel As System.Windows.Forms.Label
        Dim CodClienteLabel As System.Windows.Forms.Label
        Dim PrecoLabel1 As System.Windows.Forms.Label
        Dim Data_InicialLabel1 As System.Windows.Forms.Label
        Dim Data_FinalLabel1 As System.Windows.Forms.Label
        Dim FixoLabel1 As System.Windows.Forms.Label
        Dim Existen_MinLabel As System.Windows.Forms.Label
        Dim Existen_EncomLabel As System.Windows.Forms.Label
        Dim GrupoContabLabel As System.Windows.Forms.Label
        Dim PrioritarioLabel As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Ref_FornLabel1 As System.Windows.Forms.Label
        Dim TipoProdLabel As System.Windows.Forms.Label
        Dim CodLoteLabel As System.Windows.Forms.Label
        Dim CodLoteForLabel As System.Windows.Forms.Label
        Dim CodFornecedorLabel1 As System.Windows.Forms.Label
        Dim QuantEntradaLabel As System.Windows.Forms.Label
        Dim QuantDisponivelLabel As System.Windows.Forms.Label
        Dim DataEntradaLabel As System.Windows.Forms.Label
        Dim ObservacoesLabel As System.Windows.Forms.Label
        Dim PrioridadeLabel As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label6 = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.PRODUTOSDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Med_X = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Med_Y = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tipo_Prod_1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Tipo_Prod_2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Tipo_Prod_3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Tipo_Prod_6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TpTemperado = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Tipo_Prod_4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Tipo_Prod_5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CxButylKgM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CxMontagemKgM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CxSilicaKgM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PopupProdutos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DuplicarProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PRODUTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.PesquisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DescriçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.PnlFilter = New System.Windows.Forms.Panel
        Me.ChkHideStock = New System.Windows.Forms.CheckBox
        Me.ChkHideInactive = New System.Windows.Forms.CheckBox
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.PopupArvore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.ImprimirCategoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DGPrecos_CB = New System.Windows.Forms.DataGridView
        Me.CLIENTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FORNECEDORESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StockLabel = New System.Windows.Forms.Label
        Me.CATEGORIASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CORESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ARMAZENSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CAVALETESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UMEDIDABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TIPOS_IVABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Cod_AutoLabel = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Cod_AutoTextBox = New System.Windows.Forms.TextBox
        Me.CodigoTextBox = New System.Windows.Forms.TextBox
        Me.DescricaoTextBox = New System.Windows.Forms.TextBox
        Me.PesoTextBox = New System.Windows.Forms.TextBox
        Me.EspessuraTextBox = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ChkPesoAuto = New System.Windows.Forms.CheckBox
        Me.GrpStock = New System.Windows.Forms.GroupBox
        Me.ModoCalculoComboBox = New System.Windows.Forms.ComboBox
        Me.MODO_CALCULOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Move_StockCheckBox = New System.Windows.Forms.CheckBox
        Me.Existen_EncomTextBox = New System.Windows.Forms.TextBox
        Me.ExistenciasTextBox = New System.Windows.Forms.TextBox
        Me.Existen_DisponTextbox = New System.Windows.Forms.TextBox
        Me.Existen_MinTextBox = New System.Windows.Forms.TextBox
        Me.GrpConsumosVidroDuplo = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.NumCxSilicaKgM = New System.Windows.Forms.NumericUpDown
        Me.NumCxMontagemKgM = New System.Windows.Forms.NumericUpDown
        Me.NumCxButylKgM = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkActivo = New System.Windows.Forms.CheckBox
        Me.TipoProdComboBox = New System.Windows.Forms.ComboBox
        Me.TIPOS_PRODUTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArmazemComboBox = New System.Windows.Forms.ComboBox
        Me.CavaleteComboBox = New System.Windows.Forms.ComboBox
        Me.CorComboBox = New System.Windows.Forms.ComboBox
        Me.UM_VendaComboBox = New System.Windows.Forms.ComboBox
        Me.UM_CompraComboBox = New System.Windows.Forms.ComboBox
        Me.IVAComboBox = New System.Windows.Forms.ComboBox
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Med_XTextBox = New System.Windows.Forms.TextBox
        Me.Med_YTextBox = New System.Windows.Forms.TextBox
        Me.Espessura2TextBox = New System.Windows.Forms.TextBox
        Me.PeliculaTextBox = New System.Windows.Forms.TextBox
        Me.CBarrasLabel1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DesperdicioRetCh_XTextBox = New System.Windows.Forms.TextBox
        Me.DesperdicioRetCh_YTextBox = New System.Windows.Forms.TextBox
        Me.PrioritarioTextBox = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Transv_XYTextBox = New System.Windows.Forms.TextBox
        Me.DesperdicioCheckBox = New System.Windows.Forms.CheckBox
        Me.Recorte_X1TextBox = New System.Windows.Forms.TextBox
        Me.Recorte_Y1TextBox = New System.Windows.Forms.TextBox
        Me.Recorte_X2TextBox = New System.Windows.Forms.TextBox
        Me.Recorte_Y2TextBox = New System.Windows.Forms.TextBox
        Me.Distancia_MinTextBox = New System.Windows.Forms.TextBox
        Me.Transv_XTextBox = New System.Windows.Forms.TextBox
        Me.Transv_YTextBox = New System.Windows.Forms.TextBox
        Me.Desperdicio_XTextBox = New System.Windows.Forms.TextBox
        Me.Desperdicio_YTextBox = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.PRODUTOS_FORNECEDORESDataGridView = New System.Windows.Forms.DataGridView
        Me.NomeFornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PRODUTOS_FORNECEDORESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StockTextBox = New System.Windows.Forms.TextBox
        Me.Ref_FornTextBox1 = New System.Windows.Forms.TextBox
        Me.NomeFornecedorTextBox = New System.Windows.Forms.TextBox
        Me.CodFornecedorTextBox = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.CodAutoTextBox = New System.Windows.Forms.TextBox
        Me.CodProdutoTextBox = New System.Windows.Forms.TextBox
        Me.PrecoTextBox = New System.Windows.Forms.TextBox
        Me.Data_InicialDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Data_FinalDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.FixoCheckBox = New System.Windows.Forms.CheckBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.PRODUTOS_CLIENTESDataGridView = New System.Windows.Forms.DataGridView
        Me.NomeCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrecoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataInicialDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataFinalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FixoDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PRODUTOS_CLIENTESBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DESCNTRadioButton = New System.Windows.Forms.RadioButton
        Me.VALORRadioButton = New System.Windows.Forms.RadioButton
        Me.NomeClienteTextBox = New System.Windows.Forms.TextBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.CodClienteTextBox = New System.Windows.Forms.TextBox
        Me.PrecoTextBox1 = New System.Windows.Forms.TextBox
        Me.Data_InicialDateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Data_FinalDateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.FixoCheckBox1 = New System.Windows.Forms.CheckBox
        Me.CodAutoTextBox1 = New System.Windows.Forms.TextBox
        Me.CodProdutoTextBox1 = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.STOCKLOTESDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.STOCKLOTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrioridadeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.ValidadeDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.TemValidadeCheckBox = New System.Windows.Forms.CheckBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.ObservacoesTextBox = New System.Windows.Forms.TextBox
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.CodLoteTextBox = New System.Windows.Forms.TextBox
        Me.txtForn = New System.Windows.Forms.TextBox
        Me.IdTextBox = New System.Windows.Forms.TextBox
        Me.CodProdAutoTextBox = New System.Windows.Forms.TextBox
        Me.CodLoteForTextBox = New System.Windows.Forms.TextBox
        Me.CodFornecedorTextBox1 = New System.Windows.Forms.TextBox
        Me.QuantEntradaTextBox = New System.Windows.Forms.TextBox
        Me.QuantDisponivelTextBox = New System.Windows.Forms.TextBox
        Me.DataEntradaDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.BloqueadoCheckBox = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GrupoContabTextBox = New System.Windows.Forms.TextBox
        Me.NotasTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkTemperado = New System.Windows.Forms.CheckBox
        Me.TpPecaCheckBox = New System.Windows.Forms.CheckBox
        Me.Tipo_Prod_6CheckBox = New System.Windows.Forms.CheckBox
        Me.Tipo_Prod_5CheckBox = New System.Windows.Forms.CheckBox
        Me.Tipo_Prod_4CheckBox = New System.Windows.Forms.CheckBox
        Me.Tipo_Prod_3CheckBox = New System.Windows.Forms.CheckBox
        Me.Tipo_Prod_2CheckBox = New System.Windows.Forms.CheckBox
        Me.Tipo_Prod_1CheckBox = New System.Windows.Forms.CheckBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PRODUTOSBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.btnApagarArtigo = New System.Windows.Forms.ToolStripButton
        Me.PRODUTOSBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ListagemGeralPorCategoriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListagemGeralDePreçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListagemVendaDeArtigosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListagemGeralDePreçosDeCompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.CodigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NIFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label15 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CategoriaComboBox = New System.Windows.Forms.ComboBox
        Me.PRODUTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PRODUTOSTableAdapter
        Me.CATEGORIASTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CATEGORIASTableAdapter
        Me.CORESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CORESTableAdapter
        Me.ARMAZENSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ARMAZENSTableAdapter
        Me.CAVALETESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CAVALETESTableAdapter
        Me.UMEDIDATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.UMEDIDATableAdapter
        Me.TIPOS_IVATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_IVATableAdapter
        Me.FORNECEDORESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.FORNECEDORESTableAdapter
        Me.PRODUTOS_FORNECEDORESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PRODUTOS_FORNECEDORESTableAdapter
        Me.PRODUTOS_CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PRODUTOS_CLIENTESTableAdapter
        Me.CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CLIENTESTableAdapter
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
        Me.TIPOS_PRODUTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_PRODUTOSTableAdapter
        Me.STOCKLOTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.STOCKLOTESTableAdapter
        Me.MODO_CALCULOTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.MODO_CALCULOTableAdapter
        DescricaoLabel = New System.Windows.Forms.Label
        CategoriaLabel = New System.Windows.Forms.Label
        PesoLabel = New System.Windows.Forms.Label
        CorLabel = New System.Windows.Forms.Label
        EspessuraLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        ExistenciasLabel = New System.Windows.Forms.Label
        ArmazemLabel = New System.Windows.Forms.Label
        CavaleteLabel = New System.Windows.Forms.Label
        Med_XLabel = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Recorte_X1Label = New System.Windows.Forms.Label
        Recorte_X2Label = New System.Windows.Forms.Label
        Distancia_MinLabel = New System.Windows.Forms.Label
        Transv_XLabel = New System.Windows.Forms.Label
        Desperdicio_XLabel = New System.Windows.Forms.Label
        NotasLabel = New System.Windows.Forms.Label
        Transv_XYLabel = New System.Windows.Forms.Label
        DesperdicioLabel = New System.Windows.Forms.Label
        IVALabel = New System.Windows.Forms.Label
        UM_CompraLabel = New System.Windows.Forms.Label
        UM_VendaLabel = New System.Windows.Forms.Label
        CodFornecedorLabel = New System.Windows.Forms.Label
        PrecoLabel = New System.Windows.Forms.Label
        Data_InicialLabel = New System.Windows.Forms.Label
        Data_FinalLabel = New System.Windows.Forms.Label
        FixoLabel = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        CodAutoLabel = New System.Windows.Forms.Label
        CodProdutoLabel = New System.Windows.Forms.Label
        CodClienteLabel = New System.Windows.Forms.Label
        PrecoLabel1 = New System.Windows.Forms.Label
        Data_InicialLabel1 = New System.Windows.Forms.Label
        Data_FinalLabel1 = New System.Windows.Forms.Label
        FixoLabel1 = New System.Windows.Forms.Label
        Existen_MinLabel = New System.Windows.Forms.Label
        Existen_EncomLabel = New System.Windows.Forms.Label
        GrupoContabLabel = New System.Windows.Forms.Label
        PrioritarioLabel = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Ref_FornLabel1 = New System.Windows.Forms.Label
        TipoProdLabel = New System.Windows.Forms.Label
        CodLoteLabel = New System.Windows.Forms.Label
        CodLoteForLabel = New System.Windows.Forms.Label
        CodFornecedorLabel1 = New System.Windows.Forms.Label
        QuantEntradaLabel = New System.Windows.Forms.Label
        QuantDisponivelLabel = New System.Windows.Forms.Label
        DataEntradaLabel = New System.Windows.Forms.Label
        ObservacoesLabel = New System.Windows.Forms.Label
        PrioridadeLabel = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        Label23 = New System.Windows.Forms.Label
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PRODUTOSDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupProdutos.SuspendLayout()
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.PnlFilter.SuspendLayout()
        Me.PopupArvore.SuspendLayout()
        CType(Me.DGPrecos_CB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FORNECEDORESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CORESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ARMAZENSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAVALETESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UMEDIDABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_IVABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GrpStock.SuspendLayout()
        CType(Me.MODO_CALCULOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpConsumosVidroDuplo.SuspendLayout()
        CType(Me.NumCxSilicaKgM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCxMontagemKgM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCxButylKgM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PRODUTOS_FORNECEDORESDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRODUTOS_FORNECEDORESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PRODUTOS_CLIENTESDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRODUTOS_CLIENTESBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.STOCKLOTESDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STOCKLOTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrioridadeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PRODUTOSBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PRODUTOSBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'DescricaoLabel
        '
        resources.ApplyResources(DescricaoLabel, "DescricaoLabel")
        DescricaoLabel.BackColor = System.Drawing.Color.Transparent
        DescricaoLabel.Name = "DescricaoLabel"
        '
        'CategoriaLabel
        '
        resources.ApplyResources(CategoriaLabel, "CategoriaLabel")
        CategoriaLabel.BackColor = System.Drawing.Color.Transparent
        CategoriaLabel.Name = "CategoriaLabel"
        '
        'PesoLabel
        '
        resources.ApplyResources(PesoLabel, "PesoLabel")
        PesoLabel.Name = "PesoLabel"
        '
        'CorLabel
        '
        resources.ApplyResources(CorLabel, "CorLabel")
        CorLabel.Name = "CorLabel"
        '
        'EspessuraLabel
        '
        resources.ApplyResources(EspessuraLabel, "EspessuraLabel")
        EspessuraLabel.Name = "EspessuraLabel"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'Label10
        '
        resources.ApplyResources(Label10, "Label10")
        Label10.Name = "Label10"
        '
        'ExistenciasLabel
        '
        resources.ApplyResources(ExistenciasLabel, "ExistenciasLabel")
        ExistenciasLabel.Name = "ExistenciasLabel"
        '
        'ArmazemLabel
        '
        resources.ApplyResources(ArmazemLabel, "ArmazemLabel")
        ArmazemLabel.Name = "ArmazemLabel"
        '
        'CavaleteLabel
        '
        resources.ApplyResources(CavaleteLabel, "CavaleteLabel")
        CavaleteLabel.Name = "CavaleteLabel"
        '
        'Med_XLabel
        '
        resources.ApplyResources(Med_XLabel, "Med_XLabel")
        Med_XLabel.Name = "Med_XLabel"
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
        'Label5
        '
        resources.ApplyResources(Label5, "Label5")
        Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Label4, "Label4")
        Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.Name = "Label3"
        '
        'Recorte_X1Label
        '
        resources.ApplyResources(Recorte_X1Label, "Recorte_X1Label")
        Recorte_X1Label.Name = "Recorte_X1Label"
        '
        'Recorte_X2Label
        '
        resources.ApplyResources(Recorte_X2Label, "Recorte_X2Label")
        Recorte_X2Label.Name = "Recorte_X2Label"
        '
        'Distancia_MinLabel
        '
        resources.ApplyResources(Distancia_MinLabel, "Distancia_MinLabel")
        Distancia_MinLabel.Name = "Distancia_MinLabel"
        '
        'Transv_XLabel
        '
        resources.ApplyResources(Transv_XLabel, "Transv_XLabel")
        Transv_XLabel.Name = "Transv_XLabel"
        '
        'Desperdicio_XLabel
        '
        resources.ApplyResources(Desperdicio_XLabel, "Desperdicio_XLabel")
        Desperdicio_XLabel.Name = "Desperdicio_XLabel"
        '
        'NotasLabel
        '
        resources.ApplyResources(NotasLabel, "NotasLabel")
        NotasLabel.Name = "NotasLabel"
        '
        'Transv_XYLabel
        '
        resources.ApplyResources(Transv_XYLabel, "Transv_XYLabel")
        Transv_XYLabel.Name = "Transv_XYLabel"
        '
        'DesperdicioLabel
        '
        resources.ApplyResources(DesperdicioLabel, "DesperdicioLabel")
        DesperdicioLabel.Name = "DesperdicioLabel"
        '
        'IVALabel
        '
        resources.ApplyResources(IVALabel, "IVALabel")
        IVALabel.Name = "IVALabel"
        '
        'UM_CompraLabel
        '
        resources.ApplyResources(UM_CompraLabel, "UM_CompraLabel")
        UM_CompraLabel.Name = "UM_CompraLabel"
        '
        'UM_VendaLabel
        '
        resources.ApplyResources(UM_VendaLabel, "UM_VendaLabel")
        UM_VendaLabel.Name = "UM_VendaLabel"
        '
        'CodFornecedorLabel
        '
        resources.ApplyResources(CodFornecedorLabel, "CodFornecedorLabel")
        CodFornecedorLabel.Name = "CodFornecedorLabel"
        '
        'PrecoLabel
        '
        resources.ApplyResources(PrecoLabel, "PrecoLabel")
        PrecoLabel.Name = "PrecoLabel"
        '
        'Data_InicialLabel
        '
        resources.ApplyResources(Data_InicialLabel, "Data_InicialLabel")
        Data_InicialLabel.Name = "Data_InicialLabel"
        '
        'Data_FinalLabel
        '
        resources.ApplyResources(Data_FinalLabel, "Data_FinalLabel")
        Data_FinalLabel.Name = "Data_FinalLabel"
        '
        'FixoLabel
        '
        resources.ApplyResources(FixoLabel, "FixoLabel")
        FixoLabel.Name = "FixoLabel"
        '
        'Label9
        '
        resources.ApplyResources(Label9, "Label9")
        Label9.Name = "Label9"
        '
        'CodAutoLabel
        '
        resources.ApplyResources(CodAutoLabel, "CodAutoLabel")
        CodAutoLabel.Name = "CodAutoLabel"
        '
        'CodProdutoLabel
        '
        resources.ApplyResources(CodProdutoLabel, "CodProdutoLabel")
        CodProdutoLabel.Name = "CodProdutoLabel"
        '
        'CodClienteLabel
        '
        resources.ApplyResources(CodClienteLabel, "CodClienteLabel")
        CodClienteLabel.Name = "CodClienteLabel"
        '
        'PrecoLabel1
        '
        resources.ApplyResources(PrecoLabel1, "PrecoLabel1")
        PrecoLabel1.Name = "PrecoLabel1"
        '
        'Data_InicialLabel1
        '
        resources.ApplyResources(Data_InicialLabel1, "Data_InicialLabel1")
        Data_InicialLabel1.Name = "Data_InicialLabel1"
        '
        'Data_FinalLabel1
        '
        resources.ApplyResources(Data_FinalLabel1, "Data_FinalLabel1")
        Data_FinalLabel1.Name = "Data_FinalLabel1"
        '
        'FixoLabel1
        '
        resources.ApplyResources(FixoLabel1, "FixoLabel1")
        FixoLabel1.Name = "FixoLabel1"
        '
        'Existen_MinLabel
        '
        resources.ApplyResources(Existen_MinLabel, "Existen_MinLabel")
        Existen_MinLabel.Name = "Existen_MinLabel"
        '
        'Existen_EncomLabel
        '
        resources.ApplyResources(Existen_EncomLabel, "Existen_EncomLabel")
        Existen_EncomLabel.Name = "Existen_EncomLabel"
        '
        'GrupoContabLabel
        '
        resources.ApplyResources(GrupoContabLabel, "GrupoContabLabel")
        GrupoContabLabel.Name = "GrupoContabLabel"
        '
        'PrioritarioLabel
        '
        resources.ApplyResources(PrioritarioLabel, "PrioritarioLabel")
        PrioritarioLabel.Name = "PrioritarioLabel"
        '
        'Label16
        '
        resources.ApplyResources(Label16, "Label16")
        Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Label17, "Label17")
        Label17.Name = "Label17"
        '
        'Ref_FornLabel1
        '
        resources.ApplyResources(Ref_FornLabel1, "Ref_FornLabel1")
        Ref_FornLabel1.Name = "Ref_FornLabel1"
        '
        'TipoProdLabel
        '
        resources.ApplyResources(TipoProdLabel, "TipoProdLabel")
        TipoProdLabel.Name = "TipoProdLabel"
        '
        'CodLoteLabel
        '
        resources.ApplyResources(CodLoteLabel, "CodLoteLabel")
        CodLoteLabel.Name = "CodLoteLabel"
        '
        'CodLoteForLabel
        '
        resources.ApplyResources(CodLoteForLabel, "CodLoteForLabel")
        CodLoteForLabel.Name = "CodLoteForLabel"
        '
        'CodFornecedorLabel1
        '
        resources.ApplyResources(CodFornecedorLabel1, "CodFornecedorLabel1")
        CodFornecedorLabel1.Name = "CodFornecedorLabel1"
        '
        'QuantEntradaLabel
        '
        resources.ApplyResources(QuantEntradaLabel, "QuantEntradaLabel")
        QuantEntradaLabel.Name = "QuantEntradaLabel"
        '
        'QuantDisponivelLabel
        '
        resources.ApplyResources(QuantDisponivelLabel, "QuantDisponivelLabel")
        QuantDisponivelLabel.Name = "QuantDisponivelLabel"
        '
        'DataEntradaLabel
        '
        resources.ApplyResources(DataEntradaLabel, "DataEntradaLabel")
        DataEntradaLabel.Name = "DataEntradaLabel"
        '
        'ObservacoesLabel
        '
        resources.ApplyResources(ObservacoesLabel, "ObservacoesLabel")
        ObservacoesLabel.Name = "ObservacoesLabel"
        '
        'PrioridadeLabel
        '
        resources.ApplyResources(PrioridadeLabel, "PrioridadeLabel")
        PrioridadeLabel.Name = "PrioridadeLabel"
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
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PRODUTOSDataGridView)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MenuStrip2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PnlFilter)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DGPrecos_CB)
        '
        'PRODUTOSDataGridView
        '
        Me.PRODUTOSDataGridView.AllowUserToAddRows = False
        Me.PRODUTOSDataGridView.AllowUserToDeleteRows = False
        Me.PRODUTOSDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Beige
        Me.PRODUTOSDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.PRODUTOSDataGridView.AutoGenerateColumns = False
        Me.PRODUTOSDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.PRODUTOSDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PRODUTOSDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PRODUTOSDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Med_X, Me.Med_Y, Me.Tipo_Prod_1, Me.Tipo_Prod_2, Me.Tipo_Prod_3, Me.Tipo_Prod_6, Me.TpTemperado, Me.Tipo_Prod_4, Me.Tipo_Prod_5, Me.CxButylKgM, Me.CxMontagemKgM, Me.CxSilicaKgM})
        Me.PRODUTOSDataGridView.ContextMenuStrip = Me.PopupProdutos
        Me.PRODUTOSDataGridView.DataSource = Me.PRODUTOSBindingSource
        resources.ApplyResources(Me.PRODUTOSDataGridView, "PRODUTOSDataGridView")
        Me.PRODUTOSDataGridView.MultiSelect = False
        Me.PRODUTOSDataGridView.Name = "PRODUTOSDataGridView"
        Me.PRODUTOSDataGridView.ReadOnly = True
        Me.PRODUTOSDataGridView.RowHeadersVisible = False
        Me.PRODUTOSDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PRODUTOSDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'Med_X
        '
        Me.Med_X.DataPropertyName = "Med_X"
        resources.ApplyResources(Me.Med_X, "Med_X")
        Me.Med_X.Name = "Med_X"
        Me.Med_X.ReadOnly = True
        '
        'Med_Y
        '
        Me.Med_Y.DataPropertyName = "Med_Y"
        resources.ApplyResources(Me.Med_Y, "Med_Y")
        Me.Med_Y.Name = "Med_Y"
        Me.Med_Y.ReadOnly = True
        '
        'Tipo_Prod_1
        '
        Me.Tipo_Prod_1.DataPropertyName = "Tipo_Prod_1"
        resources.ApplyResources(Me.Tipo_Prod_1, "Tipo_Prod_1")
        Me.Tipo_Prod_1.Name = "Tipo_Prod_1"
        Me.Tipo_Prod_1.ReadOnly = True
        '
        'Tipo_Prod_2
        '
        Me.Tipo_Prod_2.DataPropertyName = "Tipo_Prod_2"
        resources.ApplyResources(Me.Tipo_Prod_2, "Tipo_Prod_2")
        Me.Tipo_Prod_2.Name = "Tipo_Prod_2"
        Me.Tipo_Prod_2.ReadOnly = True
        '
        'Tipo_Prod_3
        '
        Me.Tipo_Prod_3.DataPropertyName = "Tipo_Prod_3"
        resources.ApplyResources(Me.Tipo_Prod_3, "Tipo_Prod_3")
        Me.Tipo_Prod_3.Name = "Tipo_Prod_3"
        Me.Tipo_Prod_3.ReadOnly = True
        '
        'Tipo_Prod_6
        '
        Me.Tipo_Prod_6.DataPropertyName = "Tipo_Prod_6"
        resources.ApplyResources(Me.Tipo_Prod_6, "Tipo_Prod_6")
        Me.Tipo_Prod_6.Name = "Tipo_Prod_6"
        Me.Tipo_Prod_6.ReadOnly = True
        '
        'TpTemperado
        '
        Me.TpTemperado.DataPropertyName = "TpTemperado"
        resources.ApplyResources(Me.TpTemperado, "TpTemperado")
        Me.TpTemperado.Name = "TpTemperado"
        Me.TpTemperado.ReadOnly = True
        '
        'Tipo_Prod_4
        '
        Me.Tipo_Prod_4.DataPropertyName = "Tipo_Prod_4"
        resources.ApplyResources(Me.Tipo_Prod_4, "Tipo_Prod_4")
        Me.Tipo_Prod_4.Name = "Tipo_Prod_4"
        Me.Tipo_Prod_4.ReadOnly = True
        '
        'Tipo_Prod_5
        '
        Me.Tipo_Prod_5.DataPropertyName = "Tipo_Prod_5"
        resources.ApplyResources(Me.Tipo_Prod_5, "Tipo_Prod_5")
        Me.Tipo_Prod_5.Name = "Tipo_Prod_5"
        Me.Tipo_Prod_5.ReadOnly = True
        '
        'CxButylKgM
        '
        Me.CxButylKgM.DataPropertyName = "CxButylKgM"
        resources.ApplyResources(Me.CxButylKgM, "CxButylKgM")
        Me.CxButylKgM.Name = "CxButylKgM"
        Me.CxButylKgM.ReadOnly = True
        '
        'CxMontagemKgM
        '
        Me.CxMontagemKgM.DataPropertyName = "CxMontagemKgM"
        resources.ApplyResources(Me.CxMontagemKgM, "CxMontagemKgM")
        Me.CxMontagemKgM.Name = "CxMontagemKgM"
        Me.CxMontagemKgM.ReadOnly = True
        '
        'CxSilicaKgM
        '
        Me.CxSilicaKgM.DataPropertyName = "CxSilicaKgM"
        resources.ApplyResources(Me.CxSilicaKgM, "CxSilicaKgM")
        Me.CxSilicaKgM.Name = "CxSilicaKgM"
        Me.CxSilicaKgM.ReadOnly = True
        '
        'PopupProdutos
        '
        Me.PopupProdutos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DuplicarProdutoToolStripMenuItem})
        Me.PopupProdutos.Name = "PopupProdutos"
        resources.ApplyResources(Me.PopupProdutos, "PopupProdutos")
        '
        'DuplicarProdutoToolStripMenuItem
        '
        Me.DuplicarProdutoToolStripMenuItem.Image = My.Resources.Resources.benchmarking_icon
        Me.DuplicarProdutoToolStripMenuItem.Name = "DuplicarProdutoToolStripMenuItem"
        resources.ApplyResources(Me.DuplicarProdutoToolStripMenuItem, "DuplicarProdutoToolStripMenuItem")
        '
        'PRODUTOSBindingSource
        '
        Me.PRODUTOSBindingSource.DataMember = "PRODUTOS"
        Me.PRODUTOSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        resources.ApplyResources(Me.MenuStrip2, "MenuStrip2")
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesquisaToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.TabStop = True
        '
        'PesquisaToolStripMenuItem
        '
        Me.PesquisaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescriçãoToolStripMenuItem, Me.CódigoToolStripMenuItem})
        Me.PesquisaToolStripMenuItem.Image = My.Resources.Resources.find1
        Me.PesquisaToolStripMenuItem.Name = "PesquisaToolStripMenuItem"
        resources.ApplyResources(Me.PesquisaToolStripMenuItem, "PesquisaToolStripMenuItem")
        '
        'DescriçãoToolStripMenuItem
        '
        Me.DescriçãoToolStripMenuItem.Name = "DescriçãoToolStripMenuItem"
        resources.ApplyResources(Me.DescriçãoToolStripMenuItem, "DescriçãoToolStripMenuItem")
        '
        'CódigoToolStripMenuItem
        '
        Me.CódigoToolStripMenuItem.Checked = True
        Me.CódigoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CódigoToolStripMenuItem.Name = "CódigoToolStripMenuItem"
        resources.ApplyResources(Me.CódigoToolStripMenuItem, "CódigoToolStripMenuItem")
        '
        'ToolStripTextBox1
        '
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        '
        'PnlFilter
        '
        resources.ApplyResources(Me.PnlFilter, "PnlFilter")
        Me.PnlFilter.BackColor = System.Drawing.Color.Silver
        Me.PnlFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlFilter.Controls.Add(Me.ChkHideStock)
        Me.PnlFilter.Controls.Add(Me.ChkHideInactive)
        Me.PnlFilter.Name = "PnlFilter"
        '
        'ChkHideStock
        '
        resources.ApplyResources(Me.ChkHideStock, "ChkHideStock")
        Me.ChkHideStock.Checked = True
        Me.ChkHideStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkHideStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChkHideStock.Name = "ChkHideStock"
        Me.ChkHideStock.UseVisualStyleBackColor = True
        '
        'ChkHideInactive
        '
        resources.ApplyResources(Me.ChkHideInactive, "ChkHideInactive")
        Me.ChkHideInactive.Checked = True
        Me.ChkHideInactive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkHideInactive.ForeColor = System.Drawing.Color.Maroon
        Me.ChkHideInactive.Name = "ChkHideInactive"
        Me.ChkHideInactive.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        resources.ApplyResources(Me.TreeView1, "TreeView1")
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.ContextMenuStrip = Me.PopupArvore
        Me.TreeView1.Name = "TreeView1"
        '
        'PopupArvore
        '
        Me.PopupArvore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ImprimirCategoriaToolStripMenuItem})
        Me.PopupArvore.Name = "PopupArvore"
        resources.ApplyResources(Me.PopupArvore, "PopupArvore")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'ImprimirCategoriaToolStripMenuItem
        '
        Me.ImprimirCategoriaToolStripMenuItem.Image = My.Resources.Resources.printer11
        Me.ImprimirCategoriaToolStripMenuItem.Name = "ImprimirCategoriaToolStripMenuItem"
        resources.ApplyResources(Me.ImprimirCategoriaToolStripMenuItem, "ImprimirCategoriaToolStripMenuItem")
        '
        'DGPrecos_CB
        '
        Me.DGPrecos_CB.AllowUserToAddRows = False
        Me.DGPrecos_CB.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DGPrecos_CB, "DGPrecos_CB")
        Me.DGPrecos_CB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGPrecos_CB.Name = "DGPrecos_CB"
        Me.DGPrecos_CB.ReadOnly = True
        '
        'CLIENTESBindingSource
        '
        Me.CLIENTESBindingSource.DataMember = "CLIENTES"
        Me.CLIENTESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'FORNECEDORESBindingSource
        '
        Me.FORNECEDORESBindingSource.DataMember = "FORNECEDORES"
        Me.FORNECEDORESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'StockLabel
        '
        resources.ApplyResources(Me.StockLabel, "StockLabel")
        Me.StockLabel.Name = "StockLabel"
        '
        'CATEGORIASBindingSource
        '
        Me.CATEGORIASBindingSource.DataMember = "CATEGORIAS"
        Me.CATEGORIASBindingSource.DataSource = Me.BrirobexDataSet
        '
        'CORESBindingSource
        '
        Me.CORESBindingSource.DataMember = "CORES"
        Me.CORESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'ARMAZENSBindingSource
        '
        Me.ARMAZENSBindingSource.DataMember = "ARMAZENS"
        Me.ARMAZENSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'CAVALETESBindingSource
        '
        Me.CAVALETESBindingSource.DataMember = "CAVALETES"
        Me.CAVALETESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'UMEDIDABindingSource
        '
        Me.UMEDIDABindingSource.DataMember = "UMEDIDA"
        Me.UMEDIDABindingSource.DataSource = Me.BrirobexDataSet
        '
        'TIPOS_IVABindingSource
        '
        Me.TIPOS_IVABindingSource.DataMember = "TIPOS_IVA"
        Me.TIPOS_IVABindingSource.DataSource = Me.BrirobexDataSet
        '
        'Cod_AutoLabel
        '
        resources.ApplyResources(Me.Cod_AutoLabel, "Cod_AutoLabel")
        Me.Cod_AutoLabel.BackColor = System.Drawing.Color.Transparent
        Me.Cod_AutoLabel.Name = "Cod_AutoLabel"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Cod_AutoTextBox
        '
        Me.Cod_AutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Cod_Auto", True))
        resources.ApplyResources(Me.Cod_AutoTextBox, "Cod_AutoTextBox")
        Me.Cod_AutoTextBox.Name = "Cod_AutoTextBox"
        Me.Cod_AutoTextBox.ReadOnly = True
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Codigo", True))
        resources.ApplyResources(Me.CodigoTextBox, "CodigoTextBox")
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.ReadOnly = True
        '
        'DescricaoTextBox
        '
        Me.DescricaoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Descricao", True))
        resources.ApplyResources(Me.DescricaoTextBox, "DescricaoTextBox")
        Me.DescricaoTextBox.Name = "DescricaoTextBox"
        Me.DescricaoTextBox.ReadOnly = True
        '
        'PesoTextBox
        '
        Me.PesoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Peso", True))
        resources.ApplyResources(Me.PesoTextBox, "PesoTextBox")
        Me.PesoTextBox.Name = "PesoTextBox"
        Me.PesoTextBox.ReadOnly = True
        '
        'EspessuraTextBox
        '
        Me.EspessuraTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Espessura", True))
        resources.ApplyResources(Me.EspessuraTextBox, "EspessuraTextBox")
        Me.EspessuraTextBox.Name = "EspessuraTextBox"
        Me.EspessuraTextBox.ReadOnly = True
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.ChkPesoAuto)
        Me.TabPage1.Controls.Add(Me.GrpStock)
        Me.TabPage1.Controls.Add(Me.GrpConsumosVidroDuplo)
        Me.TabPage1.Controls.Add(Me.chkActivo)
        Me.TabPage1.Controls.Add(TipoProdLabel)
        Me.TabPage1.Controls.Add(Me.TipoProdComboBox)
        Me.TabPage1.Controls.Add(Me.ArmazemComboBox)
        Me.TabPage1.Controls.Add(Me.CavaleteComboBox)
        Me.TabPage1.Controls.Add(Me.CorComboBox)
        Me.TabPage1.Controls.Add(Me.UM_VendaComboBox)
        Me.TabPage1.Controls.Add(Me.UM_CompraComboBox)
        Me.TabPage1.Controls.Add(Me.IVAComboBox)
        Me.TabPage1.Controls.Add(IVALabel)
        Me.TabPage1.Controls.Add(UM_CompraLabel)
        Me.TabPage1.Controls.Add(UM_VendaLabel)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtTotal)
        Me.TabPage1.Controls.Add(Label10)
        Me.TabPage1.Controls.Add(ArmazemLabel)
        Me.TabPage1.Controls.Add(CavaleteLabel)
        Me.TabPage1.Controls.Add(Me.Med_XTextBox)
        Me.TabPage1.Controls.Add(Med_XLabel)
        Me.TabPage1.Controls.Add(Me.Med_YTextBox)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Espessura2TextBox)
        Me.TabPage1.Controls.Add(Me.PeliculaTextBox)
        Me.TabPage1.Controls.Add(Label2)
        Me.TabPage1.Controls.Add(Label1)
        Me.TabPage1.Controls.Add(Me.PesoTextBox)
        Me.TabPage1.Controls.Add(PesoLabel)
        Me.TabPage1.Controls.Add(CorLabel)
        Me.TabPage1.Controls.Add(Me.EspessuraTextBox)
        Me.TabPage1.Controls.Add(EspessuraLabel)
        Me.TabPage1.Controls.Add(Me.CBarrasLabel1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ChkPesoAuto
        '
        resources.ApplyResources(Me.ChkPesoAuto, "ChkPesoAuto")
        Me.ChkPesoAuto.Name = "ChkPesoAuto"
        Me.ChkPesoAuto.UseVisualStyleBackColor = True
        '
        'GrpStock
        '
        Me.GrpStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpStock.Controls.Add(Me.ModoCalculoComboBox)
        Me.GrpStock.Controls.Add(Label21)
        Me.GrpStock.Controls.Add(Me.Move_StockCheckBox)
        Me.GrpStock.Controls.Add(Me.Existen_EncomTextBox)
        Me.GrpStock.Controls.Add(ExistenciasLabel)
        Me.GrpStock.Controls.Add(Existen_EncomLabel)
        Me.GrpStock.Controls.Add(Me.ExistenciasTextBox)
        Me.GrpStock.Controls.Add(Label17)
        Me.GrpStock.Controls.Add(Existen_MinLabel)
        Me.GrpStock.Controls.Add(Me.Existen_DisponTextbox)
        Me.GrpStock.Controls.Add(Me.Existen_MinTextBox)
        resources.ApplyResources(Me.GrpStock, "GrpStock")
        Me.GrpStock.Name = "GrpStock"
        Me.GrpStock.TabStop = False
        '
        'ModoCalculoComboBox
        '
        Me.ModoCalculoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "ModoCalculo", True))
        Me.ModoCalculoComboBox.DataSource = Me.MODO_CALCULOBindingSource
        Me.ModoCalculoComboBox.DisplayMember = "Descricao"
        Me.ModoCalculoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ModoCalculoComboBox, "ModoCalculoComboBox")
        Me.ModoCalculoComboBox.FormattingEnabled = True
        Me.ModoCalculoComboBox.Name = "ModoCalculoComboBox"
        Me.ModoCalculoComboBox.ValueMember = "Cod_Modo"
        '
        'MODO_CALCULOBindingSource
        '
        Me.MODO_CALCULOBindingSource.DataMember = "MODO_CALCULO"
        Me.MODO_CALCULOBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Move_StockCheckBox
        '
        Me.Move_StockCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Move_Stock", True))
        resources.ApplyResources(Me.Move_StockCheckBox, "Move_StockCheckBox")
        Me.Move_StockCheckBox.Name = "Move_StockCheckBox"
        Me.Move_StockCheckBox.UseVisualStyleBackColor = True
        '
        'Existen_EncomTextBox
        '
        resources.ApplyResources(Me.Existen_EncomTextBox, "Existen_EncomTextBox")
        Me.Existen_EncomTextBox.Name = "Existen_EncomTextBox"
        Me.Existen_EncomTextBox.ReadOnly = True
        Me.Existen_EncomTextBox.TabStop = False
        '
        'ExistenciasTextBox
        '
        resources.ApplyResources(Me.ExistenciasTextBox, "ExistenciasTextBox")
        Me.ExistenciasTextBox.Name = "ExistenciasTextBox"
        Me.ExistenciasTextBox.ReadOnly = True
        Me.ExistenciasTextBox.TabStop = False
        '
        'Existen_DisponTextbox
        '
        resources.ApplyResources(Me.Existen_DisponTextbox, "Existen_DisponTextbox")
        Me.Existen_DisponTextbox.Name = "Existen_DisponTextbox"
        Me.Existen_DisponTextbox.ReadOnly = True
        Me.Existen_DisponTextbox.TabStop = False
        '
        'Existen_MinTextBox
        '
        Me.Existen_MinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Existen_Min", True))
        resources.ApplyResources(Me.Existen_MinTextBox, "Existen_MinTextBox")
        Me.Existen_MinTextBox.Name = "Existen_MinTextBox"
        Me.Existen_MinTextBox.ReadOnly = True
        '
        'GrpConsumosVidroDuplo
        '
        Me.GrpConsumosVidroDuplo.Controls.Add(Me.Label20)
        Me.GrpConsumosVidroDuplo.Controls.Add(Me.Label19)
        Me.GrpConsumosVidroDuplo.Controls.Add(Me.NumCxSilicaKgM)
        Me.GrpConsumosVidroDuplo.Controls.Add(Me.NumCxMontagemKgM)
        Me.GrpConsumosVidroDuplo.Controls.Add(Me.NumCxButylKgM)
        Me.GrpConsumosVidroDuplo.Controls.Add(Me.Label18)
        resources.ApplyResources(Me.GrpConsumosVidroDuplo, "GrpConsumosVidroDuplo")
        Me.GrpConsumosVidroDuplo.Name = "GrpConsumosVidroDuplo"
        Me.GrpConsumosVidroDuplo.TabStop = False
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'NumCxSilicaKgM
        '
        Me.NumCxSilicaKgM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PRODUTOSBindingSource, "CxSilicaKgM", True))
        Me.NumCxSilicaKgM.DecimalPlaces = 3
        Me.NumCxSilicaKgM.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        resources.ApplyResources(Me.NumCxSilicaKgM, "NumCxSilicaKgM")
        Me.NumCxSilicaKgM.Name = "NumCxSilicaKgM"
        '
        'NumCxMontagemKgM
        '
        Me.NumCxMontagemKgM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PRODUTOSBindingSource, "CxMontagemKgM", True))
        Me.NumCxMontagemKgM.DecimalPlaces = 3
        Me.NumCxMontagemKgM.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        resources.ApplyResources(Me.NumCxMontagemKgM, "NumCxMontagemKgM")
        Me.NumCxMontagemKgM.Name = "NumCxMontagemKgM"
        '
        'NumCxButylKgM
        '
        Me.NumCxButylKgM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PRODUTOSBindingSource, "CxButylKgM", True))
        Me.NumCxButylKgM.DecimalPlaces = 3
        Me.NumCxButylKgM.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        resources.ApplyResources(Me.NumCxButylKgM, "NumCxButylKgM")
        Me.NumCxButylKgM.Name = "NumCxButylKgM"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'chkActivo
        '
        resources.ApplyResources(Me.chkActivo, "chkActivo")
        Me.chkActivo.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Activo", True))
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.UseVisualStyleBackColor = True
        '
        'TipoProdComboBox
        '
        Me.TipoProdComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "TipoProd", True))
        Me.TipoProdComboBox.DataSource = Me.TIPOS_PRODUTOSBindingSource
        Me.TipoProdComboBox.DisplayMember = "TipoProd"
        Me.TipoProdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.TipoProdComboBox, "TipoProdComboBox")
        Me.TipoProdComboBox.FormattingEnabled = True
        Me.TipoProdComboBox.Name = "TipoProdComboBox"
        Me.TipoProdComboBox.ValueMember = "TipoProd"
        '
        'TIPOS_PRODUTOSBindingSource
        '
        Me.TIPOS_PRODUTOSBindingSource.DataMember = "TIPOS_PRODUTOS"
        Me.TIPOS_PRODUTOSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'ArmazemComboBox
        '
        Me.ArmazemComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "Armazem", True))
        Me.ArmazemComboBox.DataSource = Me.ARMAZENSBindingSource
        Me.ArmazemComboBox.DisplayMember = "Descricao"
        Me.ArmazemComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ArmazemComboBox, "ArmazemComboBox")
        Me.ArmazemComboBox.FormattingEnabled = True
        Me.ArmazemComboBox.Name = "ArmazemComboBox"
        Me.ArmazemComboBox.ValueMember = "Descricao"
        '
        'CavaleteComboBox
        '
        Me.CavaleteComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "Cavalete", True))
        Me.CavaleteComboBox.DataSource = Me.CAVALETESBindingSource
        Me.CavaleteComboBox.DisplayMember = "Descricao"
        Me.CavaleteComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CavaleteComboBox, "CavaleteComboBox")
        Me.CavaleteComboBox.FormattingEnabled = True
        Me.CavaleteComboBox.Name = "CavaleteComboBox"
        Me.CavaleteComboBox.ValueMember = "Descricao"
        '
        'CorComboBox
        '
        Me.CorComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "Cor", True))
        Me.CorComboBox.DataSource = Me.CORESBindingSource
        Me.CorComboBox.DisplayMember = "Desc_Cor"
        Me.CorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CorComboBox, "CorComboBox")
        Me.CorComboBox.FormattingEnabled = True
        Me.CorComboBox.Name = "CorComboBox"
        Me.CorComboBox.ValueMember = "Desc_Cor"
        '
        'UM_VendaComboBox
        '
        Me.UM_VendaComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "UM_Venda", True))
        Me.UM_VendaComboBox.DataSource = Me.UMEDIDABindingSource
        Me.UM_VendaComboBox.DisplayMember = "Descricao"
        Me.UM_VendaComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.UM_VendaComboBox, "UM_VendaComboBox")
        Me.UM_VendaComboBox.FormattingEnabled = True
        Me.UM_VendaComboBox.Name = "UM_VendaComboBox"
        Me.UM_VendaComboBox.ValueMember = "Cod_UM"
        '
        'UM_CompraComboBox
        '
        Me.UM_CompraComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "UM_Compra", True))
        Me.UM_CompraComboBox.DataSource = Me.UMEDIDABindingSource
        Me.UM_CompraComboBox.DisplayMember = "Descricao"
        Me.UM_CompraComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.UM_CompraComboBox, "UM_CompraComboBox")
        Me.UM_CompraComboBox.FormattingEnabled = True
        Me.UM_CompraComboBox.Name = "UM_CompraComboBox"
        Me.UM_CompraComboBox.ValueMember = "Cod_UM"
        '
        'IVAComboBox
        '
        Me.IVAComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "IVA", True))
        Me.IVAComboBox.DataSource = Me.TIPOS_IVABindingSource
        Me.IVAComboBox.DisplayMember = "Descricao"
        Me.IVAComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.IVAComboBox, "IVAComboBox")
        Me.IVAComboBox.FormattingEnabled = True
        Me.IVAComboBox.Name = "IVAComboBox"
        Me.IVAComboBox.ValueMember = "Codigo"
        '
        'txtTotal
        '
        resources.ApplyResources(Me.txtTotal, "txtTotal")
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.TabStop = False
        '
        'Med_XTextBox
        '
        Me.Med_XTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Med_X", True))
        resources.ApplyResources(Me.Med_XTextBox, "Med_XTextBox")
        Me.Med_XTextBox.Name = "Med_XTextBox"
        Me.Med_XTextBox.ReadOnly = True
        '
        'Med_YTextBox
        '
        Me.Med_YTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Med_Y", True))
        resources.ApplyResources(Me.Med_YTextBox, "Med_YTextBox")
        Me.Med_YTextBox.Name = "Med_YTextBox"
        Me.Med_YTextBox.ReadOnly = True
        '
        'Espessura2TextBox
        '
        Me.Espessura2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Espessura2", True))
        resources.ApplyResources(Me.Espessura2TextBox, "Espessura2TextBox")
        Me.Espessura2TextBox.Name = "Espessura2TextBox"
        Me.Espessura2TextBox.ReadOnly = True
        '
        'PeliculaTextBox
        '
        Me.PeliculaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Pelicula", True))
        resources.ApplyResources(Me.PeliculaTextBox, "PeliculaTextBox")
        Me.PeliculaTextBox.Name = "PeliculaTextBox"
        Me.PeliculaTextBox.ReadOnly = True
        '
        'CBarrasLabel1
        '
        Me.CBarrasLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "CBarras", True))
        resources.ApplyResources(Me.CBarrasLabel1, "CBarrasLabel1")
        Me.CBarrasLabel1.Name = "CBarrasLabel1"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Label22)
        Me.TabPage2.Controls.Add(Me.DesperdicioRetCh_XTextBox)
        Me.TabPage2.Controls.Add(Label23)
        Me.TabPage2.Controls.Add(Me.DesperdicioRetCh_YTextBox)
        Me.TabPage2.Controls.Add(Label16)
        Me.TabPage2.Controls.Add(PrioritarioLabel)
        Me.TabPage2.Controls.Add(Me.PrioritarioTextBox)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.Transv_XYTextBox)
        Me.TabPage2.Controls.Add(Transv_XYLabel)
        Me.TabPage2.Controls.Add(DesperdicioLabel)
        Me.TabPage2.Controls.Add(Me.DesperdicioCheckBox)
        Me.TabPage2.Controls.Add(Label8)
        Me.TabPage2.Controls.Add(Label7)
        Me.TabPage2.Controls.Add(Label5)
        Me.TabPage2.Controls.Add(Label4)
        Me.TabPage2.Controls.Add(Label3)
        Me.TabPage2.Controls.Add(Me.Recorte_X1TextBox)
        Me.TabPage2.Controls.Add(Recorte_X1Label)
        Me.TabPage2.Controls.Add(Me.Recorte_Y1TextBox)
        Me.TabPage2.Controls.Add(Me.Recorte_X2TextBox)
        Me.TabPage2.Controls.Add(Recorte_X2Label)
        Me.TabPage2.Controls.Add(Me.Recorte_Y2TextBox)
        Me.TabPage2.Controls.Add(Me.Distancia_MinTextBox)
        Me.TabPage2.Controls.Add(Distancia_MinLabel)
        Me.TabPage2.Controls.Add(Me.Transv_XTextBox)
        Me.TabPage2.Controls.Add(Transv_XLabel)
        Me.TabPage2.Controls.Add(Me.Transv_YTextBox)
        Me.TabPage2.Controls.Add(Me.Desperdicio_XTextBox)
        Me.TabPage2.Controls.Add(Desperdicio_XLabel)
        Me.TabPage2.Controls.Add(Me.Desperdicio_YTextBox)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DesperdicioRetCh_XTextBox
        '
        Me.DesperdicioRetCh_XTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "DesperdicioRetCh_X", True))
        resources.ApplyResources(Me.DesperdicioRetCh_XTextBox, "DesperdicioRetCh_XTextBox")
        Me.DesperdicioRetCh_XTextBox.Name = "DesperdicioRetCh_XTextBox"
        Me.DesperdicioRetCh_XTextBox.ReadOnly = True
        '
        'DesperdicioRetCh_YTextBox
        '
        Me.DesperdicioRetCh_YTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "DesperdicioRetCh_Y", True))
        resources.ApplyResources(Me.DesperdicioRetCh_YTextBox, "DesperdicioRetCh_YTextBox")
        Me.DesperdicioRetCh_YTextBox.Name = "DesperdicioRetCh_YTextBox"
        Me.DesperdicioRetCh_YTextBox.ReadOnly = True
        '
        'PrioritarioTextBox
        '
        Me.PrioritarioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Prioritario", True))
        resources.ApplyResources(Me.PrioritarioTextBox, "PrioritarioTextBox")
        Me.PrioritarioTextBox.Name = "PrioritarioTextBox"
        Me.PrioritarioTextBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PrioritarioTextBox, resources.GetString("PrioritarioTextBox.ToolTip"))
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Transv_XYTextBox
        '
        Me.Transv_XYTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Transv_XY", True))
        resources.ApplyResources(Me.Transv_XYTextBox, "Transv_XYTextBox")
        Me.Transv_XYTextBox.Name = "Transv_XYTextBox"
        Me.Transv_XYTextBox.ReadOnly = True
        '
        'DesperdicioCheckBox
        '
        Me.DesperdicioCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Desperdicio", True))
        resources.ApplyResources(Me.DesperdicioCheckBox, "DesperdicioCheckBox")
        Me.DesperdicioCheckBox.Name = "DesperdicioCheckBox"
        '
        'Recorte_X1TextBox
        '
        Me.Recorte_X1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Recorte_X1", True))
        resources.ApplyResources(Me.Recorte_X1TextBox, "Recorte_X1TextBox")
        Me.Recorte_X1TextBox.Name = "Recorte_X1TextBox"
        Me.Recorte_X1TextBox.ReadOnly = True
        '
        'Recorte_Y1TextBox
        '
        Me.Recorte_Y1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Recorte_Y1", True))
        resources.ApplyResources(Me.Recorte_Y1TextBox, "Recorte_Y1TextBox")
        Me.Recorte_Y1TextBox.Name = "Recorte_Y1TextBox"
        Me.Recorte_Y1TextBox.ReadOnly = True
        '
        'Recorte_X2TextBox
        '
        Me.Recorte_X2TextBox.BackColor = System.Drawing.Color.Beige
        Me.Recorte_X2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Recorte_X2", True))
        Me.Recorte_X2TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Recorte_X2TextBox, "Recorte_X2TextBox")
        Me.Recorte_X2TextBox.Name = "Recorte_X2TextBox"
        Me.Recorte_X2TextBox.ReadOnly = True
        '
        'Recorte_Y2TextBox
        '
        Me.Recorte_Y2TextBox.BackColor = System.Drawing.Color.Beige
        Me.Recorte_Y2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Recorte_Y2", True))
        Me.Recorte_Y2TextBox.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Recorte_Y2TextBox, "Recorte_Y2TextBox")
        Me.Recorte_Y2TextBox.Name = "Recorte_Y2TextBox"
        Me.Recorte_Y2TextBox.ReadOnly = True
        '
        'Distancia_MinTextBox
        '
        Me.Distancia_MinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Distancia_Min", True))
        resources.ApplyResources(Me.Distancia_MinTextBox, "Distancia_MinTextBox")
        Me.Distancia_MinTextBox.Name = "Distancia_MinTextBox"
        Me.Distancia_MinTextBox.ReadOnly = True
        '
        'Transv_XTextBox
        '
        Me.Transv_XTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Transv_X", True))
        resources.ApplyResources(Me.Transv_XTextBox, "Transv_XTextBox")
        Me.Transv_XTextBox.Name = "Transv_XTextBox"
        Me.Transv_XTextBox.ReadOnly = True
        '
        'Transv_YTextBox
        '
        Me.Transv_YTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Transv_Y", True))
        resources.ApplyResources(Me.Transv_YTextBox, "Transv_YTextBox")
        Me.Transv_YTextBox.Name = "Transv_YTextBox"
        Me.Transv_YTextBox.ReadOnly = True
        '
        'Desperdicio_XTextBox
        '
        Me.Desperdicio_XTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Desperdicio_X", True))
        resources.ApplyResources(Me.Desperdicio_XTextBox, "Desperdicio_XTextBox")
        Me.Desperdicio_XTextBox.Name = "Desperdicio_XTextBox"
        Me.Desperdicio_XTextBox.ReadOnly = True
        '
        'Desperdicio_YTextBox
        '
        Me.Desperdicio_YTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Desperdicio_Y", True))
        resources.ApplyResources(Me.Desperdicio_YTextBox, "Desperdicio_YTextBox")
        Me.Desperdicio_YTextBox.Name = "Desperdicio_YTextBox"
        Me.Desperdicio_YTextBox.ReadOnly = True
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.PRODUTOS_FORNECEDORESDataGridView)
        Me.TabPage3.Controls.Add(Me.StockLabel)
        Me.TabPage3.Controls.Add(Me.StockTextBox)
        Me.TabPage3.Controls.Add(Ref_FornLabel1)
        Me.TabPage3.Controls.Add(Me.Ref_FornTextBox1)
        Me.TabPage3.Controls.Add(Me.NomeFornecedorTextBox)
        Me.TabPage3.Controls.Add(Me.CodFornecedorTextBox)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Label9)
        Me.TabPage3.Controls.Add(Me.CodAutoTextBox)
        Me.TabPage3.Controls.Add(Me.CodProdutoTextBox)
        Me.TabPage3.Controls.Add(CodFornecedorLabel)
        Me.TabPage3.Controls.Add(PrecoLabel)
        Me.TabPage3.Controls.Add(Me.PrecoTextBox)
        Me.TabPage3.Controls.Add(Data_InicialLabel)
        Me.TabPage3.Controls.Add(Me.Data_InicialDateTimePicker)
        Me.TabPage3.Controls.Add(Data_FinalLabel)
        Me.TabPage3.Controls.Add(Me.Data_FinalDateTimePicker)
        Me.TabPage3.Controls.Add(FixoLabel)
        Me.TabPage3.Controls.Add(Me.FixoCheckBox)
        Me.TabPage3.Controls.Add(Me.ToolStrip1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PRODUTOS_FORNECEDORESDataGridView
        '
        Me.PRODUTOS_FORNECEDORESDataGridView.AllowUserToAddRows = False
        Me.PRODUTOS_FORNECEDORESDataGridView.AllowUserToDeleteRows = False
        Me.PRODUTOS_FORNECEDORESDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Beige
        Me.PRODUTOS_FORNECEDORESDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.PRODUTOS_FORNECEDORESDataGridView.AutoGenerateColumns = False
        Me.PRODUTOS_FORNECEDORESDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.PRODUTOS_FORNECEDORESDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PRODUTOS_FORNECEDORESDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PRODUTOS_FORNECEDORESDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomeFornecedor, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.Stock, Me.DataGridViewCheckBoxColumn1})
        Me.PRODUTOS_FORNECEDORESDataGridView.DataSource = Me.PRODUTOS_FORNECEDORESBindingSource
        resources.ApplyResources(Me.PRODUTOS_FORNECEDORESDataGridView, "PRODUTOS_FORNECEDORESDataGridView")
        Me.PRODUTOS_FORNECEDORESDataGridView.MultiSelect = False
        Me.PRODUTOS_FORNECEDORESDataGridView.Name = "PRODUTOS_FORNECEDORESDataGridView"
        Me.PRODUTOS_FORNECEDORESDataGridView.ReadOnly = True
        Me.PRODUTOS_FORNECEDORESDataGridView.RowHeadersVisible = False
        Me.PRODUTOS_FORNECEDORESDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PRODUTOS_FORNECEDORESDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'NomeFornecedor
        '
        Me.NomeFornecedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NomeFornecedor.DataPropertyName = "NomeFornecedor"
        resources.ApplyResources(Me.NomeFornecedor, "NomeFornecedor")
        Me.NomeFornecedor.Name = "NomeFornecedor"
        Me.NomeFornecedor.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Preco"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "C3"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Data_Inicial"
        DataGridViewCellStyle12.Format = "d"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Data_Final"
        DataGridViewCellStyle13.Format = "d"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18")
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'Stock
        '
        Me.Stock.DataPropertyName = "Stock"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.NullValue = "0"
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.Stock, "Stock")
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Fixo"
        resources.ApplyResources(Me.DataGridViewCheckBoxColumn1, "DataGridViewCheckBoxColumn1")
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        '
        'PRODUTOS_FORNECEDORESBindingSource
        '
        Me.PRODUTOS_FORNECEDORESBindingSource.DataMember = "FK__PRODUTOS___CodPr__190BB0C3"
        Me.PRODUTOS_FORNECEDORESBindingSource.DataSource = Me.PRODUTOSBindingSource
        '
        'StockTextBox
        '
        Me.StockTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_FORNECEDORESBindingSource, "Stock", True))
        resources.ApplyResources(Me.StockTextBox, "StockTextBox")
        Me.StockTextBox.Name = "StockTextBox"
        '
        'Ref_FornTextBox1
        '
        Me.Ref_FornTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_FORNECEDORESBindingSource, "Ref_Forn", True))
        resources.ApplyResources(Me.Ref_FornTextBox1, "Ref_FornTextBox1")
        Me.Ref_FornTextBox1.Name = "Ref_FornTextBox1"
        '
        'NomeFornecedorTextBox
        '
        Me.NomeFornecedorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_FORNECEDORESBindingSource, "NomeFornecedor", True))
        resources.ApplyResources(Me.NomeFornecedorTextBox, "NomeFornecedorTextBox")
        Me.NomeFornecedorTextBox.Name = "NomeFornecedorTextBox"
        Me.NomeFornecedorTextBox.ReadOnly = True
        '
        'CodFornecedorTextBox
        '
        Me.CodFornecedorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_FORNECEDORESBindingSource, "CodFornecedor", True))
        resources.ApplyResources(Me.CodFornecedorTextBox, "CodFornecedorTextBox")
        Me.CodFornecedorTextBox.Name = "CodFornecedorTextBox"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CodAutoTextBox
        '
        Me.CodAutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_FORNECEDORESBindingSource, "CodAuto", True))
        resources.ApplyResources(Me.CodAutoTextBox, "CodAutoTextBox")
        Me.CodAutoTextBox.Name = "CodAutoTextBox"
        '
        'CodProdutoTextBox
        '
        Me.CodProdutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_FORNECEDORESBindingSource, "CodProduto", True))
        resources.ApplyResources(Me.CodProdutoTextBox, "CodProdutoTextBox")
        Me.CodProdutoTextBox.Name = "CodProdutoTextBox"
        Me.CodProdutoTextBox.ReadOnly = True
        '
        'PrecoTextBox
        '
        Me.PrecoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_FORNECEDORESBindingSource, "Preco", True))
        resources.ApplyResources(Me.PrecoTextBox, "PrecoTextBox")
        Me.PrecoTextBox.Name = "PrecoTextBox"
        '
        'Data_InicialDateTimePicker
        '
        Me.Data_InicialDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PRODUTOS_FORNECEDORESBindingSource, "Data_Inicial", True))
        Me.Data_InicialDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.Data_InicialDateTimePicker, "Data_InicialDateTimePicker")
        Me.Data_InicialDateTimePicker.Name = "Data_InicialDateTimePicker"
        '
        'Data_FinalDateTimePicker
        '
        Me.Data_FinalDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PRODUTOS_FORNECEDORESBindingSource, "Data_Final", True))
        Me.Data_FinalDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.Data_FinalDateTimePicker, "Data_FinalDateTimePicker")
        Me.Data_FinalDateTimePicker.Name = "Data_FinalDateTimePicker"
        '
        'FixoCheckBox
        '
        Me.FixoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOS_FORNECEDORESBindingSource, "Fixo", True))
        resources.ApplyResources(Me.FixoCheckBox, "FixoCheckBox")
        Me.FixoCheckBox.Name = "FixoCheckBox"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabStop = True
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.add
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.save
        resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
        Me.ToolStripButton7.Name = "ToolStripButton7"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.cancel
        resources.ApplyResources(Me.ToolStripButton8, "ToolStripButton8")
        Me.ToolStripButton8.Name = "ToolStripButton8"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.PRODUTOS_CLIENTESDataGridView)
        Me.TabPage4.Controls.Add(Me.DESCNTRadioButton)
        Me.TabPage4.Controls.Add(Me.VALORRadioButton)
        Me.TabPage4.Controls.Add(Me.NomeClienteTextBox)
        Me.TabPage4.Controls.Add(Me.ToolStrip2)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(CodClienteLabel)
        Me.TabPage4.Controls.Add(Me.CodClienteTextBox)
        Me.TabPage4.Controls.Add(PrecoLabel1)
        Me.TabPage4.Controls.Add(Me.PrecoTextBox1)
        Me.TabPage4.Controls.Add(Data_InicialLabel1)
        Me.TabPage4.Controls.Add(Me.Data_InicialDateTimePicker1)
        Me.TabPage4.Controls.Add(Data_FinalLabel1)
        Me.TabPage4.Controls.Add(Me.Data_FinalDateTimePicker1)
        Me.TabPage4.Controls.Add(FixoLabel1)
        Me.TabPage4.Controls.Add(Me.FixoCheckBox1)
        Me.TabPage4.Controls.Add(CodAutoLabel)
        Me.TabPage4.Controls.Add(Me.CodAutoTextBox1)
        Me.TabPage4.Controls.Add(CodProdutoLabel)
        Me.TabPage4.Controls.Add(Me.CodProdutoTextBox1)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PRODUTOS_CLIENTESDataGridView
        '
        Me.PRODUTOS_CLIENTESDataGridView.AllowUserToAddRows = False
        Me.PRODUTOS_CLIENTESDataGridView.AllowUserToDeleteRows = False
        Me.PRODUTOS_CLIENTESDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Beige
        Me.PRODUTOS_CLIENTESDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.PRODUTOS_CLIENTESDataGridView.AutoGenerateColumns = False
        Me.PRODUTOS_CLIENTESDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.PRODUTOS_CLIENTESDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PRODUTOS_CLIENTESDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomeCliente, Me.PrecoDataGridViewTextBoxColumn, Me.DataInicialDataGridViewTextBoxColumn, Me.DataFinalDataGridViewTextBoxColumn, Me.FixoDataGridViewCheckBoxColumn})
        Me.PRODUTOS_CLIENTESDataGridView.DataSource = Me.PRODUTOS_CLIENTESBindingSource1
        resources.ApplyResources(Me.PRODUTOS_CLIENTESDataGridView, "PRODUTOS_CLIENTESDataGridView")
        Me.PRODUTOS_CLIENTESDataGridView.MultiSelect = False
        Me.PRODUTOS_CLIENTESDataGridView.Name = "PRODUTOS_CLIENTESDataGridView"
        Me.PRODUTOS_CLIENTESDataGridView.ReadOnly = True
        Me.PRODUTOS_CLIENTESDataGridView.RowHeadersVisible = False
        Me.PRODUTOS_CLIENTESDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PRODUTOS_CLIENTESDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'NomeCliente
        '
        Me.NomeCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NomeCliente.DataPropertyName = "NomeCliente"
        resources.ApplyResources(Me.NomeCliente, "NomeCliente")
        Me.NomeCliente.Name = "NomeCliente"
        Me.NomeCliente.ReadOnly = True
        '
        'PrecoDataGridViewTextBoxColumn
        '
        Me.PrecoDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.PrecoDataGridViewTextBoxColumn.DataPropertyName = "Preco"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N3"
        DataGridViewCellStyle15.NullValue = "0"
        Me.PrecoDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.PrecoDataGridViewTextBoxColumn, "PrecoDataGridViewTextBoxColumn")
        Me.PrecoDataGridViewTextBoxColumn.Name = "PrecoDataGridViewTextBoxColumn"
        Me.PrecoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataInicialDataGridViewTextBoxColumn
        '
        Me.DataInicialDataGridViewTextBoxColumn.DataPropertyName = "Data_Inicial"
        DataGridViewCellStyle16.Format = "d"
        Me.DataInicialDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.DataInicialDataGridViewTextBoxColumn, "DataInicialDataGridViewTextBoxColumn")
        Me.DataInicialDataGridViewTextBoxColumn.Name = "DataInicialDataGridViewTextBoxColumn"
        Me.DataInicialDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataFinalDataGridViewTextBoxColumn
        '
        Me.DataFinalDataGridViewTextBoxColumn.DataPropertyName = "Data_Final"
        DataGridViewCellStyle17.Format = "d"
        Me.DataFinalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.DataFinalDataGridViewTextBoxColumn, "DataFinalDataGridViewTextBoxColumn")
        Me.DataFinalDataGridViewTextBoxColumn.Name = "DataFinalDataGridViewTextBoxColumn"
        Me.DataFinalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FixoDataGridViewCheckBoxColumn
        '
        Me.FixoDataGridViewCheckBoxColumn.DataPropertyName = "Fixo"
        resources.ApplyResources(Me.FixoDataGridViewCheckBoxColumn, "FixoDataGridViewCheckBoxColumn")
        Me.FixoDataGridViewCheckBoxColumn.Name = "FixoDataGridViewCheckBoxColumn"
        Me.FixoDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'PRODUTOS_CLIENTESBindingSource1
        '
        Me.PRODUTOS_CLIENTESBindingSource1.DataMember = "PRODUTOS_CLIENTES_PRODUTOS"
        Me.PRODUTOS_CLIENTESBindingSource1.DataSource = Me.PRODUTOSBindingSource
        '
        'DESCNTRadioButton
        '
        Me.DESCNTRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PRODUTOS_CLIENTESBindingSource1, "DESCNT", True))
        resources.ApplyResources(Me.DESCNTRadioButton, "DESCNTRadioButton")
        Me.DESCNTRadioButton.Name = "DESCNTRadioButton"
        Me.DESCNTRadioButton.TabStop = True
        Me.DESCNTRadioButton.UseVisualStyleBackColor = True
        '
        'VALORRadioButton
        '
        Me.VALORRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PRODUTOS_CLIENTESBindingSource1, "VALOR", True))
        resources.ApplyResources(Me.VALORRadioButton, "VALORRadioButton")
        Me.VALORRadioButton.Name = "VALORRadioButton"
        Me.VALORRadioButton.TabStop = True
        Me.VALORRadioButton.UseVisualStyleBackColor = True
        '
        'NomeClienteTextBox
        '
        Me.NomeClienteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_CLIENTESBindingSource1, "NomeCliente", True))
        resources.ApplyResources(Me.NomeClienteTextBox, "NomeClienteTextBox")
        Me.NomeClienteTextBox.Name = "NomeClienteTextBox"
        Me.NomeClienteTextBox.ReadOnly = True
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AllowMerge = False
        resources.ApplyResources(Me.ToolStrip2, "ToolStrip2")
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton12})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.TabStop = True
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = My.Resources.Resources.add
        resources.ApplyResources(Me.ToolStripButton9, "ToolStripButton9")
        Me.ToolStripButton9.Name = "ToolStripButton9"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.ToolStripButton10, "ToolStripButton10")
        Me.ToolStripButton10.Name = "ToolStripButton10"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = My.Resources.Resources.save
        resources.ApplyResources(Me.ToolStripButton11, "ToolStripButton11")
        Me.ToolStripButton11.Name = "ToolStripButton11"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = My.Resources.Resources.cancel
        resources.ApplyResources(Me.ToolStripButton12, "ToolStripButton12")
        Me.ToolStripButton12.Name = "ToolStripButton12"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CodClienteTextBox
        '
        Me.CodClienteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_CLIENTESBindingSource1, "CodCliente", True))
        resources.ApplyResources(Me.CodClienteTextBox, "CodClienteTextBox")
        Me.CodClienteTextBox.Name = "CodClienteTextBox"
        '
        'PrecoTextBox1
        '
        Me.PrecoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_CLIENTESBindingSource1, "Preco", True))
        resources.ApplyResources(Me.PrecoTextBox1, "PrecoTextBox1")
        Me.PrecoTextBox1.Name = "PrecoTextBox1"
        '
        'Data_InicialDateTimePicker1
        '
        Me.Data_InicialDateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PRODUTOS_CLIENTESBindingSource1, "Data_Inicial", True))
        Me.Data_InicialDateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.Data_InicialDateTimePicker1, "Data_InicialDateTimePicker1")
        Me.Data_InicialDateTimePicker1.Name = "Data_InicialDateTimePicker1"
        '
        'Data_FinalDateTimePicker1
        '
        Me.Data_FinalDateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PRODUTOS_CLIENTESBindingSource1, "Data_Final", True))
        Me.Data_FinalDateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.Data_FinalDateTimePicker1, "Data_FinalDateTimePicker1")
        Me.Data_FinalDateTimePicker1.Name = "Data_FinalDateTimePicker1"
        '
        'FixoCheckBox1
        '
        Me.FixoCheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOS_CLIENTESBindingSource1, "Fixo", True))
        resources.ApplyResources(Me.FixoCheckBox1, "FixoCheckBox1")
        Me.FixoCheckBox1.Name = "FixoCheckBox1"
        '
        'CodAutoTextBox1
        '
        Me.CodAutoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_CLIENTESBindingSource1, "CodAuto", True))
        resources.ApplyResources(Me.CodAutoTextBox1, "CodAutoTextBox1")
        Me.CodAutoTextBox1.Name = "CodAutoTextBox1"
        '
        'CodProdutoTextBox1
        '
        Me.CodProdutoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOS_CLIENTESBindingSource1, "CodProduto", True))
        resources.ApplyResources(Me.CodProdutoTextBox1, "CodProdutoTextBox1")
        Me.CodProdutoTextBox1.Name = "CodProdutoTextBox1"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.STOCKLOTESDataGridView)
        Me.TabPage6.Controls.Add(PrioridadeLabel)
        Me.TabPage6.Controls.Add(Me.PrioridadeNumericUpDown)
        Me.TabPage6.Controls.Add(Me.ValidadeDateTimePicker)
        Me.TabPage6.Controls.Add(Me.TemValidadeCheckBox)
        Me.TabPage6.Controls.Add(Me.Button3)
        Me.TabPage6.Controls.Add(ObservacoesLabel)
        Me.TabPage6.Controls.Add(Me.ObservacoesTextBox)
        Me.TabPage6.Controls.Add(Me.ToolStrip3)
        Me.TabPage6.Controls.Add(Me.CodLoteTextBox)
        Me.TabPage6.Controls.Add(Me.txtForn)
        Me.TabPage6.Controls.Add(Me.IdTextBox)
        Me.TabPage6.Controls.Add(Me.CodProdAutoTextBox)
        Me.TabPage6.Controls.Add(CodLoteLabel)
        Me.TabPage6.Controls.Add(CodLoteForLabel)
        Me.TabPage6.Controls.Add(Me.CodLoteForTextBox)
        Me.TabPage6.Controls.Add(CodFornecedorLabel1)
        Me.TabPage6.Controls.Add(Me.CodFornecedorTextBox1)
        Me.TabPage6.Controls.Add(QuantEntradaLabel)
        Me.TabPage6.Controls.Add(Me.QuantEntradaTextBox)
        Me.TabPage6.Controls.Add(QuantDisponivelLabel)
        Me.TabPage6.Controls.Add(Me.QuantDisponivelTextBox)
        Me.TabPage6.Controls.Add(DataEntradaLabel)
        Me.TabPage6.Controls.Add(Me.DataEntradaDateTimePicker)
        Me.TabPage6.Controls.Add(Me.BloqueadoCheckBox)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'STOCKLOTESDataGridView
        '
        Me.STOCKLOTESDataGridView.AllowUserToAddRows = False
        Me.STOCKLOTESDataGridView.AllowUserToDeleteRows = False
        Me.STOCKLOTESDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Beige
        Me.STOCKLOTESDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.STOCKLOTESDataGridView.AutoGenerateColumns = False
        Me.STOCKLOTESDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.STOCKLOTESDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.STOCKLOTESDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.STOCKLOTESDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewCheckBoxColumn2})
        Me.STOCKLOTESDataGridView.DataSource = Me.STOCKLOTESBindingSource
        resources.ApplyResources(Me.STOCKLOTESDataGridView, "STOCKLOTESDataGridView")
        Me.STOCKLOTESDataGridView.MultiSelect = False
        Me.STOCKLOTESDataGridView.Name = "STOCKLOTESDataGridView"
        Me.STOCKLOTESDataGridView.ReadOnly = True
        Me.STOCKLOTESDataGridView.RowHeadersVisible = False
        Me.STOCKLOTESDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.STOCKLOTESDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "CodLote"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "QuantEntrada"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "QuantDisponivel"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "DataEntrada"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "Bloqueado"
        resources.ApplyResources(Me.DataGridViewCheckBoxColumn2, "DataGridViewCheckBoxColumn2")
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.ReadOnly = True
        '
        'STOCKLOTESBindingSource
        '
        Me.STOCKLOTESBindingSource.DataMember = "PRODUTOS_STOCKLOTES"
        Me.STOCKLOTESBindingSource.DataSource = Me.PRODUTOSBindingSource
        '
        'PrioridadeNumericUpDown
        '
        Me.PrioridadeNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.STOCKLOTESBindingSource, "Prioridade", True))
        resources.ApplyResources(Me.PrioridadeNumericUpDown, "PrioridadeNumericUpDown")
        Me.PrioridadeNumericUpDown.Name = "PrioridadeNumericUpDown"
        '
        'ValidadeDateTimePicker
        '
        Me.ValidadeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.STOCKLOTESBindingSource, "Validade", True))
        Me.ValidadeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.ValidadeDateTimePicker, "ValidadeDateTimePicker")
        Me.ValidadeDateTimePicker.Name = "ValidadeDateTimePicker"
        '
        'TemValidadeCheckBox
        '
        Me.TemValidadeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.STOCKLOTESBindingSource, "TemValidade", True))
        resources.ApplyResources(Me.TemValidadeCheckBox, "TemValidadeCheckBox")
        Me.TemValidadeCheckBox.Name = "TemValidadeCheckBox"
        Me.TemValidadeCheckBox.UseVisualStyleBackColor = True
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ObservacoesTextBox
        '
        resources.ApplyResources(Me.ObservacoesTextBox, "ObservacoesTextBox")
        Me.ObservacoesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "Observacoes", True))
        Me.ObservacoesTextBox.Name = "ObservacoesTextBox"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AllowMerge = False
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripSeparator3, Me.ToolStripButton16})
        resources.ApplyResources(Me.ToolStrip3, "ToolStrip3")
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.TabStop = True
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = My.Resources.Resources.add
        resources.ApplyResources(Me.ToolStripButton13, "ToolStripButton13")
        Me.ToolStripButton13.Name = "ToolStripButton13"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.ToolStripButton14, "ToolStripButton14")
        Me.ToolStripButton14.Name = "ToolStripButton14"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton15, "ToolStripButton15")
        Me.ToolStripButton15.Image = My.Resources.Resources.save
        Me.ToolStripButton15.Name = "ToolStripButton15"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton16, "ToolStripButton16")
        Me.ToolStripButton16.Image = My.Resources.Resources.cancel
        Me.ToolStripButton16.Name = "ToolStripButton16"
        '
        'CodLoteTextBox
        '
        Me.CodLoteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "CodLote", True))
        resources.ApplyResources(Me.CodLoteTextBox, "CodLoteTextBox")
        Me.CodLoteTextBox.Name = "CodLoteTextBox"
        '
        'txtForn
        '
        resources.ApplyResources(Me.txtForn, "txtForn")
        Me.txtForn.Name = "txtForn"
        Me.txtForn.ReadOnly = True
        '
        'IdTextBox
        '
        Me.IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "id", True))
        resources.ApplyResources(Me.IdTextBox, "IdTextBox")
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.ReadOnly = True
        '
        'CodProdAutoTextBox
        '
        Me.CodProdAutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "CodProdAuto", True))
        resources.ApplyResources(Me.CodProdAutoTextBox, "CodProdAutoTextBox")
        Me.CodProdAutoTextBox.Name = "CodProdAutoTextBox"
        Me.CodProdAutoTextBox.ReadOnly = True
        '
        'CodLoteForTextBox
        '
        Me.CodLoteForTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "CodLoteFor", True))
        resources.ApplyResources(Me.CodLoteForTextBox, "CodLoteForTextBox")
        Me.CodLoteForTextBox.Name = "CodLoteForTextBox"
        '
        'CodFornecedorTextBox1
        '
        Me.CodFornecedorTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "CodFornecedor", True))
        resources.ApplyResources(Me.CodFornecedorTextBox1, "CodFornecedorTextBox1")
        Me.CodFornecedorTextBox1.Name = "CodFornecedorTextBox1"
        '
        'QuantEntradaTextBox
        '
        Me.QuantEntradaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "QuantEntrada", True))
        resources.ApplyResources(Me.QuantEntradaTextBox, "QuantEntradaTextBox")
        Me.QuantEntradaTextBox.Name = "QuantEntradaTextBox"
        '
        'QuantDisponivelTextBox
        '
        Me.QuantDisponivelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.STOCKLOTESBindingSource, "QuantDisponivel", True))
        resources.ApplyResources(Me.QuantDisponivelTextBox, "QuantDisponivelTextBox")
        Me.QuantDisponivelTextBox.Name = "QuantDisponivelTextBox"
        '
        'DataEntradaDateTimePicker
        '
        Me.DataEntradaDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.STOCKLOTESBindingSource, "DataEntrada", True))
        Me.DataEntradaDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.DataEntradaDateTimePicker, "DataEntradaDateTimePicker")
        Me.DataEntradaDateTimePicker.Name = "DataEntradaDateTimePicker"
        '
        'BloqueadoCheckBox
        '
        Me.BloqueadoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.STOCKLOTESBindingSource, "Bloqueado", True))
        resources.ApplyResources(Me.BloqueadoCheckBox, "BloqueadoCheckBox")
        Me.BloqueadoCheckBox.Name = "BloqueadoCheckBox"
        Me.BloqueadoCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(GrupoContabLabel)
        Me.TabPage5.Controls.Add(Me.GrupoContabTextBox)
        Me.TabPage5.Controls.Add(NotasLabel)
        Me.TabPage5.Controls.Add(Me.NotasTextBox)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GrupoContabTextBox
        '
        Me.GrupoContabTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "GrupoContab", True))
        resources.ApplyResources(Me.GrupoContabTextBox, "GrupoContabTextBox")
        Me.GrupoContabTextBox.Name = "GrupoContabTextBox"
        Me.GrupoContabTextBox.ReadOnly = True
        '
        'NotasTextBox
        '
        Me.NotasTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PRODUTOSBindingSource, "Notas", True))
        resources.ApplyResources(Me.NotasTextBox, "NotasTextBox")
        Me.NotasTextBox.Name = "NotasTextBox"
        Me.NotasTextBox.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.chkTemperado)
        Me.GroupBox1.Controls.Add(Me.TpPecaCheckBox)
        Me.GroupBox1.Controls.Add(Me.Tipo_Prod_6CheckBox)
        Me.GroupBox1.Controls.Add(Me.Tipo_Prod_5CheckBox)
        Me.GroupBox1.Controls.Add(Me.Tipo_Prod_4CheckBox)
        Me.GroupBox1.Controls.Add(Me.Tipo_Prod_3CheckBox)
        Me.GroupBox1.Controls.Add(Me.Tipo_Prod_2CheckBox)
        Me.GroupBox1.Controls.Add(Me.Tipo_Prod_1CheckBox)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkTemperado
        '
        Me.chkTemperado.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "TpTemperado", True))
        resources.ApplyResources(Me.chkTemperado, "chkTemperado")
        Me.chkTemperado.Name = "chkTemperado"
        '
        'TpPecaCheckBox
        '
        Me.TpPecaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "TpPeca", True))
        resources.ApplyResources(Me.TpPecaCheckBox, "TpPecaCheckBox")
        Me.TpPecaCheckBox.Name = "TpPecaCheckBox"
        '
        'Tipo_Prod_6CheckBox
        '
        Me.Tipo_Prod_6CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Tipo_Prod_6CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Tipo_Prod_6", True))
        resources.ApplyResources(Me.Tipo_Prod_6CheckBox, "Tipo_Prod_6CheckBox")
        Me.Tipo_Prod_6CheckBox.Name = "Tipo_Prod_6CheckBox"
        Me.Tipo_Prod_6CheckBox.UseVisualStyleBackColor = False
        '
        'Tipo_Prod_5CheckBox
        '
        Me.Tipo_Prod_5CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Tipo_Prod_5CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Tipo_Prod_5", True))
        resources.ApplyResources(Me.Tipo_Prod_5CheckBox, "Tipo_Prod_5CheckBox")
        Me.Tipo_Prod_5CheckBox.Name = "Tipo_Prod_5CheckBox"
        Me.Tipo_Prod_5CheckBox.UseVisualStyleBackColor = False
        '
        'Tipo_Prod_4CheckBox
        '
        Me.Tipo_Prod_4CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Tipo_Prod_4CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Tipo_Prod_4", True))
        resources.ApplyResources(Me.Tipo_Prod_4CheckBox, "Tipo_Prod_4CheckBox")
        Me.Tipo_Prod_4CheckBox.Name = "Tipo_Prod_4CheckBox"
        Me.Tipo_Prod_4CheckBox.UseVisualStyleBackColor = False
        '
        'Tipo_Prod_3CheckBox
        '
        Me.Tipo_Prod_3CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Tipo_Prod_3CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Tipo_Prod_3", True))
        resources.ApplyResources(Me.Tipo_Prod_3CheckBox, "Tipo_Prod_3CheckBox")
        Me.Tipo_Prod_3CheckBox.Name = "Tipo_Prod_3CheckBox"
        Me.Tipo_Prod_3CheckBox.UseVisualStyleBackColor = False
        '
        'Tipo_Prod_2CheckBox
        '
        Me.Tipo_Prod_2CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Tipo_Prod_2CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Tipo_Prod_2", True))
        resources.ApplyResources(Me.Tipo_Prod_2CheckBox, "Tipo_Prod_2CheckBox")
        Me.Tipo_Prod_2CheckBox.Name = "Tipo_Prod_2CheckBox"
        Me.Tipo_Prod_2CheckBox.UseVisualStyleBackColor = False
        '
        'Tipo_Prod_1CheckBox
        '
        Me.Tipo_Prod_1CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Tipo_Prod_1CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PRODUTOSBindingSource, "Tipo_Prod_1", True))
        resources.ApplyResources(Me.Tipo_Prod_1CheckBox, "Tipo_Prod_1CheckBox")
        Me.Tipo_Prod_1CheckBox.Name = "Tipo_Prod_1CheckBox"
        Me.Tipo_Prod_1CheckBox.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ADD.ico")
        Me.ImageList1.Images.SetKeyName(1, "DELETE.ico")
        '
        'PRODUTOSBindingNavigator
        '
        Me.PRODUTOSBindingNavigator.AddNewItem = Nothing
        resources.ApplyResources(Me.PRODUTOSBindingNavigator, "PRODUTOSBindingNavigator")
        Me.PRODUTOSBindingNavigator.BindingSource = Me.PRODUTOSBindingSource
        Me.PRODUTOSBindingNavigator.CountItem = Nothing
        Me.PRODUTOSBindingNavigator.DeleteItem = Nothing
        Me.PRODUTOSBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PRODUTOSBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.PRODUTOSBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.btnApagarArtigo, Me.PRODUTOSBindingNavigatorSaveItem, Me.ToolStripButton1, Me.ToolStripButton4, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3})
        Me.PRODUTOSBindingNavigator.MoveFirstItem = Nothing
        Me.PRODUTOSBindingNavigator.MoveLastItem = Nothing
        Me.PRODUTOSBindingNavigator.MoveNextItem = Nothing
        Me.PRODUTOSBindingNavigator.MovePreviousItem = Nothing
        Me.PRODUTOSBindingNavigator.Name = "PRODUTOSBindingNavigator"
        Me.PRODUTOSBindingNavigator.PositionItem = Nothing
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        '
        'btnApagarArtigo
        '
        Me.btnApagarArtigo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnApagarArtigo.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.btnApagarArtigo, "btnApagarArtigo")
        Me.btnApagarArtigo.Name = "btnApagarArtigo"
        '
        'PRODUTOSBindingNavigatorSaveItem
        '
        Me.PRODUTOSBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PRODUTOSBindingNavigatorSaveItem, "PRODUTOSBindingNavigatorSaveItem")
        Me.PRODUTOSBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.PRODUTOSBindingNavigatorSaveItem.Name = "PRODUTOSBindingNavigatorSaveItem"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.label
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListagemGeralPorCategoriasToolStripMenuItem, Me.ListagemGeralDePreçosToolStripMenuItem, Me.ListagemVendaDeArtigosToolStripMenuItem, Me.ListagemGeralDePreçosDeCompraToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.find
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ListagemGeralPorCategoriasToolStripMenuItem
        '
        Me.ListagemGeralPorCategoriasToolStripMenuItem.Name = "ListagemGeralPorCategoriasToolStripMenuItem"
        resources.ApplyResources(Me.ListagemGeralPorCategoriasToolStripMenuItem, "ListagemGeralPorCategoriasToolStripMenuItem")
        '
        'ListagemGeralDePreçosToolStripMenuItem
        '
        Me.ListagemGeralDePreçosToolStripMenuItem.Name = "ListagemGeralDePreçosToolStripMenuItem"
        resources.ApplyResources(Me.ListagemGeralDePreçosToolStripMenuItem, "ListagemGeralDePreçosToolStripMenuItem")
        '
        'ListagemVendaDeArtigosToolStripMenuItem
        '
        Me.ListagemVendaDeArtigosToolStripMenuItem.Name = "ListagemVendaDeArtigosToolStripMenuItem"
        resources.ApplyResources(Me.ListagemVendaDeArtigosToolStripMenuItem, "ListagemVendaDeArtigosToolStripMenuItem")
        '
        'ListagemGeralDePreçosDeCompraToolStripMenuItem
        '
        Me.ListagemGeralDePreçosDeCompraToolStripMenuItem.Name = "ListagemGeralDePreçosDeCompraToolStripMenuItem"
        resources.ApplyResources(Me.ListagemGeralDePreçosDeCompraToolStripMenuItem, "ListagemGeralDePreçosDeCompraToolStripMenuItem")
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.reload
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Image = My.Resources.Resources.cancel
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'CodigoToolStripMenuItem
        '
        Me.CodigoToolStripMenuItem.Name = "CodigoToolStripMenuItem"
        resources.ApplyResources(Me.CodigoToolStripMenuItem, "CodigoToolStripMenuItem")
        '
        'NomeToolStripMenuItem
        '
        Me.NomeToolStripMenuItem.Checked = True
        Me.NomeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NomeToolStripMenuItem.Name = "NomeToolStripMenuItem"
        resources.ApplyResources(Me.NomeToolStripMenuItem, "NomeToolStripMenuItem")
        '
        'NIFToolStripMenuItem
        '
        Me.NIFToolStripMenuItem.Name = "NIFToolStripMenuItem"
        resources.ApplyResources(Me.NIFToolStripMenuItem, "NIFToolStripMenuItem")
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Name = "Label15"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Prioridade"
        '
        'CategoriaComboBox
        '
        Me.CategoriaComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PRODUTOSBindingSource, "Categoria", True))
        Me.CategoriaComboBox.DataSource = Me.CATEGORIASBindingSource
        Me.CategoriaComboBox.DisplayMember = "Descricao"
        Me.CategoriaComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CategoriaComboBox, "CategoriaComboBox")
        Me.CategoriaComboBox.FormattingEnabled = True
        Me.CategoriaComboBox.Name = "CategoriaComboBox"
        Me.CategoriaComboBox.ValueMember = "Descricao"
        '
        'PRODUTOSTableAdapter
        '
        Me.PRODUTOSTableAdapter.ClearBeforeFill = True
        '
        'CATEGORIASTableAdapter
        '
        Me.CATEGORIASTableAdapter.ClearBeforeFill = True
        '
        'CORESTableAdapter
        '
        Me.CORESTableAdapter.ClearBeforeFill = True
        '
        'ARMAZENSTableAdapter
        '
        Me.ARMAZENSTableAdapter.ClearBeforeFill = True
        '
        'CAVALETESTableAdapter
        '
        Me.CAVALETESTableAdapter.ClearBeforeFill = True
        '
        'UMEDIDATableAdapter
        '
        Me.UMEDIDATableAdapter.ClearBeforeFill = True
        '
        'TIPOS_IVATableAdapter
        '
        Me.TIPOS_IVATableAdapter.ClearBeforeFill = True
        '
        'FORNECEDORESTableAdapter
        '
        Me.FORNECEDORESTableAdapter.ClearBeforeFill = True
        '
        'PRODUTOS_FORNECEDORESTableAdapter
        '
        Me.PRODUTOS_FORNECEDORESTableAdapter.ClearBeforeFill = True
        '
        'PRODUTOS_CLIENTESTableAdapter
        '
        Me.PRODUTOS_CLIENTESTableAdapter.ClearBeforeFill = True
        '
        'CLIENTESTableAdapter
        '
        Me.CLIENTESTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.ABRVDOCSTableAdapter = Nothing
        Me.TableAdapterManager.AGDIMENSIONAISTableAdapter = Nothing
        Me.TableAdapterManager.AGFORMASTableAdapter = Nothing
        Me.TableAdapterManager.AGRAVAMENTOS_LINHATableAdapter = Nothing
        Me.TableAdapterManager.ARMAZENSTableAdapter = Me.ARMAZENSTableAdapter
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BANCOSTableAdapter = Nothing
        Me.TableAdapterManager.CAPACIDADES_PRODTableAdapter = Nothing
        Me.TableAdapterManager.CATEGORIASTableAdapter = Me.CATEGORIASTableAdapter
        Me.TableAdapterManager.CAVALETESTableAdapter = Me.CAVALETESTableAdapter
        Me.TableAdapterManager.CENTROSCUSTOSTableAdapter = Nothing
        Me.TableAdapterManager.CLIENTESTableAdapter = Me.CLIENTESTableAdapter
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter = Nothing
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter = Nothing
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Nothing
        Me.TableAdapterManager.CONFIGURACOESTableAdapter = Nothing
        Me.TableAdapterManager.CONTACTOSTableAdapter = Nothing
        Me.TableAdapterManager.CONTAS_SNCTableAdapter = Nothing
        Me.TableAdapterManager.CORESTableAdapter = Me.CORESTableAdapter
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
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Me.FORNECEDORESTableAdapter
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
        Me.TableAdapterManager.PRODUTOS_CLIENTESTableAdapter = Me.PRODUTOS_CLIENTESTableAdapter
        Me.TableAdapterManager.PRODUTOS_FORNECEDORESTableAdapter = Me.PRODUTOS_FORNECEDORESTableAdapter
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
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Me.TIPOS_IVATableAdapter
        Me.TableAdapterManager.TIPOS_PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Me.UMEDIDATableAdapter
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Nothing
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        '
        'TIPOS_PRODUTOSTableAdapter
        '
        Me.TIPOS_PRODUTOSTableAdapter.ClearBeforeFill = True
        '
        'STOCKLOTESTableAdapter
        '
        Me.STOCKLOTESTableAdapter.ClearBeforeFill = True
        '
        'MODO_CALCULOTableAdapter
        '
        Me.MODO_CALCULOTableAdapter.ClearBeforeFill = True
        '
        'Produtos
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CategoriaComboBox)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PRODUTOSBindingNavigator)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(CategoriaLabel)
        Me.Controls.Add(DescricaoLabel)
        Me.Controls.Add(Me.DescricaoTextBox)
        Me.Controls.Add(Me.Cod_AutoTextBox)
        Me.Controls.Add(Me.CodigoTextBox)
        Me.Controls.Add(Me.Cod_AutoLabel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "Produtos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PRODUTOSDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupProdutos.ResumeLayout(False)
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.PnlFilter.ResumeLayout(False)
        Me.PnlFilter.PerformLayout()
        Me.PopupArvore.ResumeLayout(False)
        CType(Me.DGPrecos_CB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FORNECEDORESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CORESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ARMAZENSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAVALETESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UMEDIDABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_IVABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GrpStock.ResumeLayout(False)
        Me.GrpStock.PerformLayout()
        CType(Me.MODO_CALCULOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpConsumosVidroDuplo.ResumeLayout(False)
        Me.GrpConsumosVidroDuplo.PerformLayout()
        CType(Me.NumCxSilicaKgM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCxMontagemKgM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCxButylKgM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PRODUTOS_FORNECEDORESDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRODUTOS_FORNECEDORESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PRODUTOS_CLIENTESDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRODUTOS_CLIENTESBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.STOCKLOTESDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STOCKLOTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrioridadeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PRODUTOSBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PRODUTOSBindingNavigator.ResumeLayout(False)
        Me.PRODUTOSBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
