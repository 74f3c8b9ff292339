' Designer part of Fornecedores that the repository lacked: InitializeComponent, written from the
' controls that Fornecedores.vb and Fornecedores.Designer.vb declare, in the layout of the customers
' form (navigator on top, tabs of data, the searchable list below). It creates each control, binds
' the fields to FORNECEDORESBindingSource and the lists to their tables, and places each control in
' its container; events are joined by the Handles clauses of the code, not here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fornecedores
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components holds the binding sources and the navigator, all created with Me.components.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form dispose even when disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim Codigo_ManualLabel As System.Windows.Forms.Label
        Dim NomeLabel As System.Windows.Forms.Label
        Dim MoradaLabel As System.Windows.Forms.Label
        Dim Telefone_1Label As System.Windows.Forms.Label
        Dim Cod_PostalLabel As System.Windows.Forms.Label
        Dim Telefone_2Label As System.Windows.Forms.Label
        Dim LocalidadeLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim CidadeLabel As System.Windows.Forms.Label
        Dim TelemovelLabel As System.Windows.Forms.Label
        Dim DistritoLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim PaisLabel As System.Windows.Forms.Label
        Dim WwwLabel As System.Windows.Forms.Label
        Dim NIFLabel As System.Windows.Forms.Label
        Dim Data_CriacaoLabel As System.Windows.Forms.Label
        Dim ContactoLabel As System.Windows.Forms.Label
        Dim Criado_porLabel As System.Windows.Forms.Label
        Dim ActivoLabel As System.Windows.Forms.Label
        Dim SimboloMoedaLabel As System.Windows.Forms.Label
        Dim Nome_BancoLabel As System.Windows.Forms.Label
        Dim IBANLabel As System.Windows.Forms.Label
        Dim NIBLabel As System.Windows.Forms.Label
        Dim SWIFTLabel As System.Windows.Forms.Label
        Dim Morada_BancoLabel As System.Windows.Forms.Label
        Dim Localidade_BancoLabel As System.Windows.Forms.Label
        Dim Cod_Postal_BancoLabel As System.Windows.Forms.Label
        Dim Distrito_BancoLabel As System.Windows.Forms.Label
        Dim CodigoLabel1 As System.Windows.Forms.Label
        Dim NomeLabel1 As System.Windows.Forms.Label
        Dim PagamentoLabel As System.Windows.Forms.Label
        Dim Desconto_1Label As System.Windows.Forms.Label
        Dim Dia_PagamentoLabel As System.Windows.Forms.Label
        Dim Desconto_2Label As System.Windows.Forms.Label
        Dim MoedaLabel As System.Windows.Forms.Label
        Dim Desconto_3Label As System.Windows.Forms.Label
        Dim Desconto_PPLabel As System.Windows.Forms.Label
        Dim Percent_RetencaoLabel As System.Windows.Forms.Label
        Dim Regime_IVALabel As System.Windows.Forms.Label
        Dim Serie_FacturasLabel As System.Windows.Forms.Label
        Dim RIsencaoLabel As System.Windows.Forms.Label
        Dim NCopiasLabel As System.Windows.Forms.Label
        Dim Percent_IRS_Serie_ALabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FORNECEDORESBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.FORNECEDORESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.FORNECEDORESBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GeralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeleccionadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EtiquetasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CartasTipoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CodigoTextBox = New System.Windows.Forms.TextBox()
        Me.Codigo_ManualTextBox = New System.Windows.Forms.TextBox()
        Me.NomeTextBox = New System.Windows.Forms.TextBox()
        Me.NacionalRadioButton = New System.Windows.Forms.RadioButton()
        Me.EstrangeiroRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MoradaTextBox = New System.Windows.Forms.TextBox()
        Me.Telefone_1TextBox = New System.Windows.Forms.TextBox()
        Me.Cod_PostalMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.Telefone_2TextBox = New System.Windows.Forms.TextBox()
        Me.LocalidadeTextBox = New System.Windows.Forms.TextBox()
        Me.FaxTextBox = New System.Windows.Forms.TextBox()
        Me.CidadeTextBox = New System.Windows.Forms.TextBox()
        Me.TelemovelTextBox = New System.Windows.Forms.TextBox()
        Me.DistritoTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.PaisComboBox = New System.Windows.Forms.ComboBox()
        Me.WwwTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NIFTextBox = New System.Windows.Forms.TextBox()
        Me.Data_CriacaoDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ContactoTextBox = New System.Windows.Forms.TextBox()
        Me.Criado_porTextBox = New System.Windows.Forms.TextBox()
        Me.ActivoCheckBox = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Nome_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.IBANTextBox = New System.Windows.Forms.TextBox()
        Me.NIBMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.SWIFTTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Morada_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.Localidade_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.Cod_Postal_BancoMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.Distrito_BancoTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CodigoTextBox1 = New System.Windows.Forms.TextBox()
        Me.NomeTextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PagamentoComboBox = New System.Windows.Forms.ComboBox()
        Me.Desconto_1TextBox = New System.Windows.Forms.TextBox()
        Me.Dia_PagamentoTextBox = New System.Windows.Forms.TextBox()
        Me.Desconto_2TextBox = New System.Windows.Forms.TextBox()
        Me.MoedaComboBox = New System.Windows.Forms.ComboBox()
        Me.Desconto_3TextBox = New System.Windows.Forms.TextBox()
        Me.Desconto_PPTextBox = New System.Windows.Forms.TextBox()
        Me.Percent_RetencaoTextbox = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Regime_IVAComboBox = New System.Windows.Forms.ComboBox()
        Me.Serie_FacturasTextBox = New System.Windows.Forms.TextBox()
        Me.RIsencaoComboBox = New System.Windows.Forms.ComboBox()
        Me.NCopiasTextBox = New System.Windows.Forms.TextBox()
        Me.Percent_IRS_Serie_ATextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ObservacoesTextBox = New System.Windows.Forms.TextBox()
        Me.PAISESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TIPO_MOEDABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.COND_PAGAMENTOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TIPOS_IVABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ISENCOES_IVABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FORNECEDORESDataGridView = New System.Windows.Forms.DataGridView()
        Me.CodigoManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.PesquisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.FORNECEDORESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.FORNECEDORESTableAdapter()
        Me.PAISESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PAISESTableAdapter()
        Me.TIPO_MOEDATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPO_MOEDATableAdapter()
        Me.COND_PAGAMENTOTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.COND_PAGAMENTOTableAdapter()
        Me.TIPOS_IVATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_IVATableAdapter()
        Me.ISENCOES_IVATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ISENCOES_IVATableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        CodigoLabel = New System.Windows.Forms.Label()
        Codigo_ManualLabel = New System.Windows.Forms.Label()
        NomeLabel = New System.Windows.Forms.Label()
        MoradaLabel = New System.Windows.Forms.Label()
        Telefone_1Label = New System.Windows.Forms.Label()
        Cod_PostalLabel = New System.Windows.Forms.Label()
        Telefone_2Label = New System.Windows.Forms.Label()
        LocalidadeLabel = New System.Windows.Forms.Label()
        FaxLabel = New System.Windows.Forms.Label()
        CidadeLabel = New System.Windows.Forms.Label()
        TelemovelLabel = New System.Windows.Forms.Label()
        DistritoLabel = New System.Windows.Forms.Label()
        EmailLabel = New System.Windows.Forms.Label()
        PaisLabel = New System.Windows.Forms.Label()
        WwwLabel = New System.Windows.Forms.Label()
        NIFLabel = New System.Windows.Forms.Label()
        Data_CriacaoLabel = New System.Windows.Forms.Label()
        ContactoLabel = New System.Windows.Forms.Label()
        Criado_porLabel = New System.Windows.Forms.Label()
        ActivoLabel = New System.Windows.Forms.Label()
        SimboloMoedaLabel = New System.Windows.Forms.Label()
        Nome_BancoLabel = New System.Windows.Forms.Label()
        IBANLabel = New System.Windows.Forms.Label()
        NIBLabel = New System.Windows.Forms.Label()
        SWIFTLabel = New System.Windows.Forms.Label()
        Morada_BancoLabel = New System.Windows.Forms.Label()
        Localidade_BancoLabel = New System.Windows.Forms.Label()
        Cod_Postal_BancoLabel = New System.Windows.Forms.Label()
        Distrito_BancoLabel = New System.Windows.Forms.Label()
        CodigoLabel1 = New System.Windows.Forms.Label()
        NomeLabel1 = New System.Windows.Forms.Label()
        PagamentoLabel = New System.Windows.Forms.Label()
        Desconto_1Label = New System.Windows.Forms.Label()
        Dia_PagamentoLabel = New System.Windows.Forms.Label()
        Desconto_2Label = New System.Windows.Forms.Label()
        MoedaLabel = New System.Windows.Forms.Label()
        Desconto_3Label = New System.Windows.Forms.Label()
        Desconto_PPLabel = New System.Windows.Forms.Label()
        Percent_RetencaoLabel = New System.Windows.Forms.Label()
        Regime_IVALabel = New System.Windows.Forms.Label()
        Serie_FacturasLabel = New System.Windows.Forms.Label()
        RIsencaoLabel = New System.Windows.Forms.Label()
        NCopiasLabel = New System.Windows.Forms.Label()
        Percent_IRS_Serie_ALabel = New System.Windows.Forms.Label()
        CType(Me.FORNECEDORESBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FORNECEDORESBindingNavigator.SuspendLayout()
        CType(Me.FORNECEDORESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PAISESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPO_MOEDABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.COND_PAGAMENTOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_IVABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ISENCOES_IVABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FORNECEDORESDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FORNECEDORESBindingNavigator
        '
        Me.FORNECEDORESBindingNavigator.AddNewItem = Nothing
        Me.FORNECEDORESBindingNavigator.BindingSource = Me.FORNECEDORESBindingSource
        Me.FORNECEDORESBindingNavigator.CountItem = Nothing
        Me.FORNECEDORESBindingNavigator.DeleteItem = Nothing
        Me.FORNECEDORESBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.FORNECEDORESBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.FORNECEDORESBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.FORNECEDORESBindingNavigatorSaveItem, Me.ToolStripDropDownButton1, Me.ToolStripButton4, Me.ToolStripButton3, Me.ToolStripSeparator1, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.ToolStripButton2})
        Me.FORNECEDORESBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.FORNECEDORESBindingNavigator.MoveFirstItem = Nothing
        Me.FORNECEDORESBindingNavigator.MoveLastItem = Nothing
        Me.FORNECEDORESBindingNavigator.MoveNextItem = Nothing
        Me.FORNECEDORESBindingNavigator.MovePreviousItem = Nothing
        Me.FORNECEDORESBindingNavigator.Name = "FORNECEDORESBindingNavigator"
        Me.FORNECEDORESBindingNavigator.PositionItem = Nothing
        Me.FORNECEDORESBindingNavigator.Size = New System.Drawing.Size(1020, 39)
        Me.FORNECEDORESBindingNavigator.TabIndex = 0
        '
        'FORNECEDORESBindingSource
        '
        Me.FORNECEDORESBindingSource.DataMember = "FORNECEDORES"
        Me.FORNECEDORESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.BindingNavigatorAddNewItem.Image = My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(36, 36)
        Me.BindingNavigatorAddNewItem.Text = "Novo"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.BindingNavigatorDeleteItem.Image = My.Resources.Resources.delete
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(36, 36)
        Me.BindingNavigatorDeleteItem.Text = "Apagar"
        '
        'FORNECEDORESBindingNavigatorSaveItem
        '
        Me.FORNECEDORESBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.FORNECEDORESBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.FORNECEDORESBindingNavigatorSaveItem.Name = "FORNECEDORESBindingNavigatorSaveItem"
        Me.FORNECEDORESBindingNavigatorSaveItem.Size = New System.Drawing.Size(36, 36)
        Me.FORNECEDORESBindingNavigatorSaveItem.Text = "Gravar"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeralToolStripMenuItem, Me.SeleccionadosToolStripMenuItem, Me.ToolStripMenuItem2, Me.EtiquetasToolStripMenuItem, Me.CartasTipoToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.printer1
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(45, 36)
        Me.ToolStripDropDownButton1.Text = "Imprimir"
        '
        'GeralToolStripMenuItem
        '
        Me.GeralToolStripMenuItem.Name = "GeralToolStripMenuItem"
        Me.GeralToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GeralToolStripMenuItem.Text = "Geral"
        '
        'SeleccionadosToolStripMenuItem
        '
        Me.SeleccionadosToolStripMenuItem.Name = "SeleccionadosToolStripMenuItem"
        Me.SeleccionadosToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SeleccionadosToolStripMenuItem.Text = "Seleccionados"
        '
        'EtiquetasToolStripMenuItem
        '
        Me.EtiquetasToolStripMenuItem.Name = "EtiquetasToolStripMenuItem"
        Me.EtiquetasToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EtiquetasToolStripMenuItem.Text = "Etiquetas"
        '
        'CartasTipoToolStripMenuItem
        '
        Me.CartasTipoToolStripMenuItem.Name = "CartasTipoToolStripMenuItem"
        Me.CartasTipoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CartasTipoToolStripMenuItem.Text = "Cartas Tipo"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton4.Image = My.Resources.Resources.internet
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton4.Text = "Página na internet"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton3.Image = My.Resources.Resources.agt_family2
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "Outros contactos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1.Image = My.Resources.Resources.reload
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "Recarregar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton2.Image = My.Resources.Resources.cancel
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "Cancelar"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(8, 42)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1004, 416)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(996, 390)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Identificação"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(996, 390)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dados bancários"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(996, 390)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Dados comerciais"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ObservacoesTextBox)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(996, 390)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Observações"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CodigoTextBox)
        Me.GroupBox1.Controls.Add(Me.Codigo_ManualTextBox)
        Me.GroupBox1.Controls.Add(Me.NomeTextBox)
        Me.GroupBox1.Controls.Add(Me.NacionalRadioButton)
        Me.GroupBox1.Controls.Add(Me.EstrangeiroRadioButton)
        Me.GroupBox1.Controls.Add(CodigoLabel)
        Me.GroupBox1.Controls.Add(Codigo_ManualLabel)
        Me.GroupBox1.Controls.Add(NomeLabel)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(980, 84)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fornecedor"
        '
        'CodigoLabel
        '
        CodigoLabel.AutoSize = True
        CodigoLabel.Location = New System.Drawing.Point(8, 23)
        CodigoLabel.Name = "CodigoLabel"
        CodigoLabel.Text = "Código:"
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Codigo", True))
        Me.CodigoTextBox.ReadOnly = True
        Me.CodigoTextBox.TabStop = False
        Me.CodigoTextBox.Location = New System.Drawing.Point(128, 20)
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.Size = New System.Drawing.Size(80, 20)
        Me.CodigoTextBox.TabIndex = 0
        '
        'Codigo_ManualLabel
        '
        Codigo_ManualLabel.AutoSize = True
        Codigo_ManualLabel.Location = New System.Drawing.Point(490, 23)
        Codigo_ManualLabel.Name = "Codigo_ManualLabel"
        Codigo_ManualLabel.Text = "Código manual:"
        '
        'Codigo_ManualTextBox
        '
        Me.Codigo_ManualTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Codigo_Manual", True))
        Me.Codigo_ManualTextBox.MaxLength = 10
        Me.Codigo_ManualTextBox.Location = New System.Drawing.Point(610, 20)
        Me.Codigo_ManualTextBox.Name = "Codigo_ManualTextBox"
        Me.Codigo_ManualTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Codigo_ManualTextBox.TabIndex = 1
        '
        'NomeLabel
        '
        NomeLabel.AutoSize = True
        NomeLabel.Location = New System.Drawing.Point(8, 49)
        NomeLabel.Name = "NomeLabel"
        NomeLabel.Text = "Nome:"
        '
        'NomeTextBox
        '
        Me.NomeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Nome", True))
        Me.NomeTextBox.MaxLength = 150
        Me.NomeTextBox.Location = New System.Drawing.Point(128, 46)
        Me.NomeTextBox.Name = "NomeTextBox"
        Me.NomeTextBox.Size = New System.Drawing.Size(350, 20)
        Me.NomeTextBox.TabIndex = 2
        '
        'NacionalRadioButton
        '
        Me.NacionalRadioButton.AutoSize = True
        Me.NacionalRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.FORNECEDORESBindingSource, "Nacional", True))
        Me.NacionalRadioButton.Text = "Nacional"
        Me.NacionalRadioButton.Location = New System.Drawing.Point(490, 46)
        Me.NacionalRadioButton.Name = "NacionalRadioButton"
        Me.NacionalRadioButton.TabIndex = 3
        Me.NacionalRadioButton.TabStop = True
        '
        'EstrangeiroRadioButton
        '
        Me.EstrangeiroRadioButton.AutoSize = True
        Me.EstrangeiroRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.FORNECEDORESBindingSource, "Estrangeiro", True))
        Me.EstrangeiroRadioButton.Text = "Estrangeiro"
        Me.EstrangeiroRadioButton.Location = New System.Drawing.Point(610, 46)
        Me.EstrangeiroRadioButton.Name = "EstrangeiroRadioButton"
        Me.EstrangeiroRadioButton.TabIndex = 4
        Me.EstrangeiroRadioButton.TabStop = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MoradaTextBox)
        Me.GroupBox2.Controls.Add(Me.Telefone_1TextBox)
        Me.GroupBox2.Controls.Add(Me.Cod_PostalMaskedTextBox)
        Me.GroupBox2.Controls.Add(Me.Telefone_2TextBox)
        Me.GroupBox2.Controls.Add(Me.LocalidadeTextBox)
        Me.GroupBox2.Controls.Add(Me.FaxTextBox)
        Me.GroupBox2.Controls.Add(Me.CidadeTextBox)
        Me.GroupBox2.Controls.Add(Me.TelemovelTextBox)
        Me.GroupBox2.Controls.Add(Me.DistritoTextBox)
        Me.GroupBox2.Controls.Add(Me.EmailTextBox)
        Me.GroupBox2.Controls.Add(Me.PaisComboBox)
        Me.GroupBox2.Controls.Add(Me.WwwTextBox)
        Me.GroupBox2.Controls.Add(MoradaLabel)
        Me.GroupBox2.Controls.Add(Telefone_1Label)
        Me.GroupBox2.Controls.Add(Cod_PostalLabel)
        Me.GroupBox2.Controls.Add(Telefone_2Label)
        Me.GroupBox2.Controls.Add(LocalidadeLabel)
        Me.GroupBox2.Controls.Add(FaxLabel)
        Me.GroupBox2.Controls.Add(CidadeLabel)
        Me.GroupBox2.Controls.Add(TelemovelLabel)
        Me.GroupBox2.Controls.Add(DistritoLabel)
        Me.GroupBox2.Controls.Add(EmailLabel)
        Me.GroupBox2.Controls.Add(PaisLabel)
        Me.GroupBox2.Controls.Add(WwwLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 98)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(980, 180)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Morada e contactos"
        '
        'MoradaLabel
        '
        MoradaLabel.AutoSize = True
        MoradaLabel.Location = New System.Drawing.Point(8, 23)
        MoradaLabel.Name = "MoradaLabel"
        MoradaLabel.Text = "Morada:"
        '
        'MoradaTextBox
        '
        Me.MoradaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Morada", True))
        Me.MoradaTextBox.MaxLength = 150
        Me.MoradaTextBox.Location = New System.Drawing.Point(128, 20)
        Me.MoradaTextBox.Name = "MoradaTextBox"
        Me.MoradaTextBox.Size = New System.Drawing.Size(350, 20)
        Me.MoradaTextBox.TabIndex = 5
        '
        'Telefone_1Label
        '
        Telefone_1Label.AutoSize = True
        Telefone_1Label.Location = New System.Drawing.Point(490, 23)
        Telefone_1Label.Name = "Telefone_1Label"
        Telefone_1Label.Text = "Telefone 1:"
        '
        'Telefone_1TextBox
        '
        Me.Telefone_1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Telefone_1", True))
        Me.Telefone_1TextBox.MaxLength = 100
        Me.Telefone_1TextBox.Location = New System.Drawing.Point(610, 20)
        Me.Telefone_1TextBox.Name = "Telefone_1TextBox"
        Me.Telefone_1TextBox.Size = New System.Drawing.Size(200, 20)
        Me.Telefone_1TextBox.TabIndex = 6
        '
        'Cod_PostalLabel
        '
        Cod_PostalLabel.AutoSize = True
        Cod_PostalLabel.Location = New System.Drawing.Point(8, 49)
        Cod_PostalLabel.Name = "Cod_PostalLabel"
        Cod_PostalLabel.Text = "Cód. postal:"
        '
        'Cod_PostalMaskedTextBox
        '
        Me.Cod_PostalMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Cod_Postal", True))
        Me.Cod_PostalMaskedTextBox.Location = New System.Drawing.Point(128, 46)
        Me.Cod_PostalMaskedTextBox.Name = "Cod_PostalMaskedTextBox"
        Me.Cod_PostalMaskedTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Cod_PostalMaskedTextBox.TabIndex = 7
        '
        'Telefone_2Label
        '
        Telefone_2Label.AutoSize = True
        Telefone_2Label.Location = New System.Drawing.Point(490, 49)
        Telefone_2Label.Name = "Telefone_2Label"
        Telefone_2Label.Text = "Telefone 2:"
        '
        'Telefone_2TextBox
        '
        Me.Telefone_2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Telefone_2", True))
        Me.Telefone_2TextBox.MaxLength = 100
        Me.Telefone_2TextBox.Location = New System.Drawing.Point(610, 46)
        Me.Telefone_2TextBox.Name = "Telefone_2TextBox"
        Me.Telefone_2TextBox.Size = New System.Drawing.Size(200, 20)
        Me.Telefone_2TextBox.TabIndex = 8
        '
        'LocalidadeLabel
        '
        LocalidadeLabel.AutoSize = True
        LocalidadeLabel.Location = New System.Drawing.Point(8, 75)
        LocalidadeLabel.Name = "LocalidadeLabel"
        LocalidadeLabel.Text = "Localidade:"
        '
        'LocalidadeTextBox
        '
        Me.LocalidadeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Localidade", True))
        Me.LocalidadeTextBox.MaxLength = 100
        Me.LocalidadeTextBox.Location = New System.Drawing.Point(128, 72)
        Me.LocalidadeTextBox.Name = "LocalidadeTextBox"
        Me.LocalidadeTextBox.Size = New System.Drawing.Size(250, 20)
        Me.LocalidadeTextBox.TabIndex = 9
        '
        'FaxLabel
        '
        FaxLabel.AutoSize = True
        FaxLabel.Location = New System.Drawing.Point(490, 75)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Text = "Fax:"
        '
        'FaxTextBox
        '
        Me.FaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Fax", True))
        Me.FaxTextBox.MaxLength = 100
        Me.FaxTextBox.Location = New System.Drawing.Point(610, 72)
        Me.FaxTextBox.Name = "FaxTextBox"
        Me.FaxTextBox.Size = New System.Drawing.Size(200, 20)
        Me.FaxTextBox.TabIndex = 10
        '
        'CidadeLabel
        '
        CidadeLabel.AutoSize = True
        CidadeLabel.Location = New System.Drawing.Point(8, 101)
        CidadeLabel.Name = "CidadeLabel"
        CidadeLabel.Text = "Cidade:"
        '
        'CidadeTextBox
        '
        Me.CidadeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Cidade", True))
        Me.CidadeTextBox.MaxLength = 100
        Me.CidadeTextBox.Location = New System.Drawing.Point(128, 98)
        Me.CidadeTextBox.Name = "CidadeTextBox"
        Me.CidadeTextBox.Size = New System.Drawing.Size(250, 20)
        Me.CidadeTextBox.TabIndex = 11
        '
        'TelemovelLabel
        '
        TelemovelLabel.AutoSize = True
        TelemovelLabel.Location = New System.Drawing.Point(490, 101)
        TelemovelLabel.Name = "TelemovelLabel"
        TelemovelLabel.Text = "Telemóvel:"
        '
        'TelemovelTextBox
        '
        Me.TelemovelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Telemovel", True))
        Me.TelemovelTextBox.MaxLength = 100
        Me.TelemovelTextBox.Location = New System.Drawing.Point(610, 98)
        Me.TelemovelTextBox.Name = "TelemovelTextBox"
        Me.TelemovelTextBox.Size = New System.Drawing.Size(200, 20)
        Me.TelemovelTextBox.TabIndex = 12
        '
        'DistritoLabel
        '
        DistritoLabel.AutoSize = True
        DistritoLabel.Location = New System.Drawing.Point(8, 127)
        DistritoLabel.Name = "DistritoLabel"
        DistritoLabel.Text = "Distrito:"
        '
        'DistritoTextBox
        '
        Me.DistritoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Distrito", True))
        Me.DistritoTextBox.MaxLength = 100
        Me.DistritoTextBox.Location = New System.Drawing.Point(128, 124)
        Me.DistritoTextBox.Name = "DistritoTextBox"
        Me.DistritoTextBox.Size = New System.Drawing.Size(250, 20)
        Me.DistritoTextBox.TabIndex = 13
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.Location = New System.Drawing.Point(490, 127)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Text = "Email:"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Email", True))
        Me.EmailTextBox.MaxLength = 300
        Me.EmailTextBox.Location = New System.Drawing.Point(610, 124)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(350, 20)
        Me.EmailTextBox.TabIndex = 14
        '
        'PaisLabel
        '
        PaisLabel.AutoSize = True
        PaisLabel.Location = New System.Drawing.Point(8, 153)
        PaisLabel.Name = "PaisLabel"
        PaisLabel.Text = "País:"
        '
        'PaisComboBox
        '
        Me.PaisComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.FORNECEDORESBindingSource, "Pais", True))
        Me.PaisComboBox.DataSource = Me.PAISESBindingSource
        Me.PaisComboBox.DisplayMember = "Nome"
        Me.PaisComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaisComboBox.FormattingEnabled = True
        Me.PaisComboBox.Location = New System.Drawing.Point(128, 150)
        Me.PaisComboBox.Name = "PaisComboBox"
        Me.PaisComboBox.Size = New System.Drawing.Size(250, 20)
        Me.PaisComboBox.TabIndex = 15
        Me.PaisComboBox.ValueMember = "Nome"
        '
        'WwwLabel
        '
        WwwLabel.AutoSize = True
        WwwLabel.Location = New System.Drawing.Point(490, 153)
        WwwLabel.Name = "WwwLabel"
        WwwLabel.Text = "Www:"
        '
        'WwwTextBox
        '
        Me.WwwTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "www", True))
        Me.WwwTextBox.MaxLength = 100
        Me.WwwTextBox.Location = New System.Drawing.Point(610, 150)
        Me.WwwTextBox.Name = "WwwTextBox"
        Me.WwwTextBox.Size = New System.Drawing.Size(350, 20)
        Me.WwwTextBox.TabIndex = 16
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NIFTextBox)
        Me.GroupBox3.Controls.Add(Me.Data_CriacaoDateTimePicker)
        Me.GroupBox3.Controls.Add(Me.ContactoTextBox)
        Me.GroupBox3.Controls.Add(Me.Criado_porTextBox)
        Me.GroupBox3.Controls.Add(Me.ActivoCheckBox)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(NIFLabel)
        Me.GroupBox3.Controls.Add(Data_CriacaoLabel)
        Me.GroupBox3.Controls.Add(ContactoLabel)
        Me.GroupBox3.Controls.Add(Criado_porLabel)
        Me.GroupBox3.Controls.Add(ActivoLabel)
        Me.GroupBox3.Controls.Add(SimboloMoedaLabel)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(980, 100)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Outros dados"
        '
        'NIFLabel
        '
        NIFLabel.AutoSize = True
        NIFLabel.Location = New System.Drawing.Point(8, 23)
        NIFLabel.Name = "NIFLabel"
        NIFLabel.Text = "NIF:"
        '
        'NIFTextBox
        '
        Me.NIFTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "NIF", True))
        Me.NIFTextBox.MaxLength = 20
        Me.NIFTextBox.Location = New System.Drawing.Point(128, 20)
        Me.NIFTextBox.Name = "NIFTextBox"
        Me.NIFTextBox.Size = New System.Drawing.Size(150, 20)
        Me.NIFTextBox.TabIndex = 17
        '
        'Data_CriacaoLabel
        '
        Data_CriacaoLabel.AutoSize = True
        Data_CriacaoLabel.Location = New System.Drawing.Point(490, 23)
        Data_CriacaoLabel.Name = "Data_CriacaoLabel"
        Data_CriacaoLabel.Text = "Data criação:"
        '
        'Data_CriacaoDateTimePicker
        '
        Me.Data_CriacaoDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FORNECEDORESBindingSource, "Data_Criacao", True))
        Me.Data_CriacaoDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Data_CriacaoDateTimePicker.Location = New System.Drawing.Point(610, 20)
        Me.Data_CriacaoDateTimePicker.Name = "Data_CriacaoDateTimePicker"
        Me.Data_CriacaoDateTimePicker.Size = New System.Drawing.Size(150, 20)
        Me.Data_CriacaoDateTimePicker.TabIndex = 18
        '
        'ContactoLabel
        '
        ContactoLabel.AutoSize = True
        ContactoLabel.Location = New System.Drawing.Point(8, 49)
        ContactoLabel.Name = "ContactoLabel"
        ContactoLabel.Text = "Contacto:"
        '
        'ContactoTextBox
        '
        Me.ContactoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Contacto", True))
        Me.ContactoTextBox.MaxLength = 100
        Me.ContactoTextBox.Location = New System.Drawing.Point(128, 46)
        Me.ContactoTextBox.Name = "ContactoTextBox"
        Me.ContactoTextBox.Size = New System.Drawing.Size(350, 20)
        Me.ContactoTextBox.TabIndex = 19
        '
        'Criado_porLabel
        '
        Criado_porLabel.AutoSize = True
        Criado_porLabel.Location = New System.Drawing.Point(490, 49)
        Criado_porLabel.Name = "Criado_porLabel"
        Criado_porLabel.Text = "Criado por:"
        '
        'Criado_porTextBox
        '
        Me.Criado_porTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Criado_por", True))
        Me.Criado_porTextBox.MaxLength = 50
        Me.Criado_porTextBox.Location = New System.Drawing.Point(610, 46)
        Me.Criado_porTextBox.Name = "Criado_porTextBox"
        Me.Criado_porTextBox.Size = New System.Drawing.Size(150, 20)
        Me.Criado_porTextBox.TabIndex = 20
        '
        'ActivoLabel
        '
        ActivoLabel.AutoSize = True
        ActivoLabel.Location = New System.Drawing.Point(8, 75)
        ActivoLabel.Name = "ActivoLabel"
        ActivoLabel.Text = "Activo:"
        '
        'ActivoCheckBox
        '
        Me.ActivoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.FORNECEDORESBindingSource, "Activo", True))
        Me.ActivoCheckBox.Location = New System.Drawing.Point(128, 72)
        Me.ActivoCheckBox.Name = "ActivoCheckBox"
        Me.ActivoCheckBox.Size = New System.Drawing.Size(20, 20)
        Me.ActivoCheckBox.TabIndex = 21
        '
        'SimboloMoedaLabel
        '
        SimboloMoedaLabel.AutoSize = True
        SimboloMoedaLabel.Location = New System.Drawing.Point(490, 75)
        SimboloMoedaLabel.Name = "SimboloMoedaLabel"
        SimboloMoedaLabel.Text = "Símbolo moeda:"
        '
        'TextBox1
        '
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.TabStop = False
        Me.TextBox1.Location = New System.Drawing.Point(610, 72)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 20)
        Me.TextBox1.TabIndex = 22
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Nome_BancoTextBox)
        Me.GroupBox4.Controls.Add(Me.IBANTextBox)
        Me.GroupBox4.Controls.Add(Me.NIBMaskedTextBox)
        Me.GroupBox4.Controls.Add(Me.SWIFTTextBox)
        Me.GroupBox4.Controls.Add(Nome_BancoLabel)
        Me.GroupBox4.Controls.Add(IBANLabel)
        Me.GroupBox4.Controls.Add(NIBLabel)
        Me.GroupBox4.Controls.Add(SWIFTLabel)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(980, 110)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Banco"
        '
        'Nome_BancoLabel
        '
        Nome_BancoLabel.AutoSize = True
        Nome_BancoLabel.Location = New System.Drawing.Point(8, 23)
        Nome_BancoLabel.Name = "Nome_BancoLabel"
        Nome_BancoLabel.Text = "Nome banco:"
        '
        'Nome_BancoTextBox
        '
        Me.Nome_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Nome_Banco", True))
        Me.Nome_BancoTextBox.MaxLength = 30
        Me.Nome_BancoTextBox.Location = New System.Drawing.Point(128, 20)
        Me.Nome_BancoTextBox.Name = "Nome_BancoTextBox"
        Me.Nome_BancoTextBox.Size = New System.Drawing.Size(250, 20)
        Me.Nome_BancoTextBox.TabIndex = 23
        '
        'IBANLabel
        '
        IBANLabel.AutoSize = True
        IBANLabel.Location = New System.Drawing.Point(490, 23)
        IBANLabel.Name = "IBANLabel"
        IBANLabel.Text = "IBAN:"
        '
        'IBANTextBox
        '
        Me.IBANTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "IBAN", True))
        Me.IBANTextBox.MaxLength = 50
        Me.IBANTextBox.Location = New System.Drawing.Point(610, 20)
        Me.IBANTextBox.Name = "IBANTextBox"
        Me.IBANTextBox.Size = New System.Drawing.Size(300, 20)
        Me.IBANTextBox.TabIndex = 24
        '
        'NIBLabel
        '
        NIBLabel.AutoSize = True
        NIBLabel.Location = New System.Drawing.Point(8, 49)
        NIBLabel.Name = "NIBLabel"
        NIBLabel.Text = "NIB:"
        '
        'NIBMaskedTextBox
        '
        Me.NIBMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "NIB", True))
        Me.NIBMaskedTextBox.Location = New System.Drawing.Point(128, 46)
        Me.NIBMaskedTextBox.Name = "NIBMaskedTextBox"
        Me.NIBMaskedTextBox.Size = New System.Drawing.Size(250, 20)
        Me.NIBMaskedTextBox.TabIndex = 25
        '
        'SWIFTLabel
        '
        SWIFTLabel.AutoSize = True
        SWIFTLabel.Location = New System.Drawing.Point(490, 49)
        SWIFTLabel.Name = "SWIFTLabel"
        SWIFTLabel.Text = "SWIFT:"
        '
        'SWIFTTextBox
        '
        Me.SWIFTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "SWIFT", True))
        Me.SWIFTTextBox.MaxLength = 50
        Me.SWIFTTextBox.Location = New System.Drawing.Point(610, 46)
        Me.SWIFTTextBox.Name = "SWIFTTextBox"
        Me.SWIFTTextBox.Size = New System.Drawing.Size(200, 20)
        Me.SWIFTTextBox.TabIndex = 26
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Morada_BancoTextBox)
        Me.GroupBox5.Controls.Add(Me.Localidade_BancoTextBox)
        Me.GroupBox5.Controls.Add(Me.Cod_Postal_BancoMaskedTextBox)
        Me.GroupBox5.Controls.Add(Me.Distrito_BancoTextBox)
        Me.GroupBox5.Controls.Add(Morada_BancoLabel)
        Me.GroupBox5.Controls.Add(Localidade_BancoLabel)
        Me.GroupBox5.Controls.Add(Cod_Postal_BancoLabel)
        Me.GroupBox5.Controls.Add(Distrito_BancoLabel)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 124)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(980, 84)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Morada do banco"
        '
        'Morada_BancoLabel
        '
        Morada_BancoLabel.AutoSize = True
        Morada_BancoLabel.Location = New System.Drawing.Point(8, 23)
        Morada_BancoLabel.Name = "Morada_BancoLabel"
        Morada_BancoLabel.Text = "Morada banco:"
        '
        'Morada_BancoTextBox
        '
        Me.Morada_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Morada_Banco", True))
        Me.Morada_BancoTextBox.MaxLength = 100
        Me.Morada_BancoTextBox.Location = New System.Drawing.Point(128, 20)
        Me.Morada_BancoTextBox.Name = "Morada_BancoTextBox"
        Me.Morada_BancoTextBox.Size = New System.Drawing.Size(350, 20)
        Me.Morada_BancoTextBox.TabIndex = 27
        '
        'Localidade_BancoLabel
        '
        Localidade_BancoLabel.AutoSize = True
        Localidade_BancoLabel.Location = New System.Drawing.Point(490, 23)
        Localidade_BancoLabel.Name = "Localidade_BancoLabel"
        Localidade_BancoLabel.Text = "Localidade banco:"
        '
        'Localidade_BancoTextBox
        '
        Me.Localidade_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Localidade_Banco", True))
        Me.Localidade_BancoTextBox.MaxLength = 50
        Me.Localidade_BancoTextBox.Location = New System.Drawing.Point(610, 20)
        Me.Localidade_BancoTextBox.Name = "Localidade_BancoTextBox"
        Me.Localidade_BancoTextBox.Size = New System.Drawing.Size(250, 20)
        Me.Localidade_BancoTextBox.TabIndex = 28
        '
        'Cod_Postal_BancoLabel
        '
        Cod_Postal_BancoLabel.AutoSize = True
        Cod_Postal_BancoLabel.Location = New System.Drawing.Point(8, 49)
        Cod_Postal_BancoLabel.Name = "Cod_Postal_BancoLabel"
        Cod_Postal_BancoLabel.Text = "Cód. postal banco:"
        '
        'Cod_Postal_BancoMaskedTextBox
        '
        Me.Cod_Postal_BancoMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Cod_Postal_Banco", True))
        Me.Cod_Postal_BancoMaskedTextBox.Location = New System.Drawing.Point(128, 46)
        Me.Cod_Postal_BancoMaskedTextBox.Name = "Cod_Postal_BancoMaskedTextBox"
        Me.Cod_Postal_BancoMaskedTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Cod_Postal_BancoMaskedTextBox.TabIndex = 29
        '
        'Distrito_BancoLabel
        '
        Distrito_BancoLabel.AutoSize = True
        Distrito_BancoLabel.Location = New System.Drawing.Point(490, 49)
        Distrito_BancoLabel.Name = "Distrito_BancoLabel"
        Distrito_BancoLabel.Text = "Distrito banco:"
        '
        'Distrito_BancoTextBox
        '
        Me.Distrito_BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Distrito_Banco", True))
        Me.Distrito_BancoTextBox.MaxLength = 50
        Me.Distrito_BancoTextBox.Location = New System.Drawing.Point(610, 46)
        Me.Distrito_BancoTextBox.Name = "Distrito_BancoTextBox"
        Me.Distrito_BancoTextBox.Size = New System.Drawing.Size(250, 20)
        Me.Distrito_BancoTextBox.TabIndex = 30
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CodigoTextBox1)
        Me.GroupBox8.Controls.Add(Me.NomeTextBox1)
        Me.GroupBox8.Controls.Add(CodigoLabel1)
        Me.GroupBox8.Controls.Add(NomeLabel1)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(980, 56)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Fornecedor"
        '
        'CodigoLabel1
        '
        CodigoLabel1.AutoSize = True
        CodigoLabel1.Location = New System.Drawing.Point(8, 23)
        CodigoLabel1.Name = "CodigoLabel1"
        CodigoLabel1.Text = "Código:"
        '
        'CodigoTextBox1
        '
        Me.CodigoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Codigo", True))
        Me.CodigoTextBox1.ReadOnly = True
        Me.CodigoTextBox1.TabStop = False
        Me.CodigoTextBox1.Location = New System.Drawing.Point(128, 20)
        Me.CodigoTextBox1.Name = "CodigoTextBox1"
        Me.CodigoTextBox1.Size = New System.Drawing.Size(80, 20)
        Me.CodigoTextBox1.TabIndex = 31
        '
        'NomeLabel1
        '
        NomeLabel1.AutoSize = True
        NomeLabel1.Location = New System.Drawing.Point(490, 23)
        NomeLabel1.Name = "NomeLabel1"
        NomeLabel1.Text = "Nome:"
        '
        'NomeTextBox1
        '
        Me.NomeTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Nome", True))
        Me.NomeTextBox1.ReadOnly = True
        Me.NomeTextBox1.TabStop = False
        Me.NomeTextBox1.Location = New System.Drawing.Point(610, 20)
        Me.NomeTextBox1.Name = "NomeTextBox1"
        Me.NomeTextBox1.Size = New System.Drawing.Size(350, 20)
        Me.NomeTextBox1.TabIndex = 32
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PagamentoComboBox)
        Me.GroupBox6.Controls.Add(Me.Desconto_1TextBox)
        Me.GroupBox6.Controls.Add(Me.Dia_PagamentoTextBox)
        Me.GroupBox6.Controls.Add(Me.Desconto_2TextBox)
        Me.GroupBox6.Controls.Add(Me.MoedaComboBox)
        Me.GroupBox6.Controls.Add(Me.Desconto_3TextBox)
        Me.GroupBox6.Controls.Add(Me.Desconto_PPTextBox)
        Me.GroupBox6.Controls.Add(Me.Percent_RetencaoTextbox)
        Me.GroupBox6.Controls.Add(PagamentoLabel)
        Me.GroupBox6.Controls.Add(Desconto_1Label)
        Me.GroupBox6.Controls.Add(Dia_PagamentoLabel)
        Me.GroupBox6.Controls.Add(Desconto_2Label)
        Me.GroupBox6.Controls.Add(MoedaLabel)
        Me.GroupBox6.Controls.Add(Desconto_3Label)
        Me.GroupBox6.Controls.Add(Desconto_PPLabel)
        Me.GroupBox6.Controls.Add(Percent_RetencaoLabel)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 70)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(980, 140)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Condições comerciais"
        '
        'PagamentoLabel
        '
        PagamentoLabel.AutoSize = True
        PagamentoLabel.Location = New System.Drawing.Point(8, 23)
        PagamentoLabel.Name = "PagamentoLabel"
        PagamentoLabel.Text = "Pagamento:"
        '
        'PagamentoComboBox
        '
        Me.PagamentoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.FORNECEDORESBindingSource, "Pagamento", True))
        Me.PagamentoComboBox.DataSource = Me.COND_PAGAMENTOBindingSource
        Me.PagamentoComboBox.DisplayMember = "Descricao"
        Me.PagamentoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PagamentoComboBox.FormattingEnabled = True
        Me.PagamentoComboBox.Location = New System.Drawing.Point(128, 20)
        Me.PagamentoComboBox.Name = "PagamentoComboBox"
        Me.PagamentoComboBox.Size = New System.Drawing.Size(250, 20)
        Me.PagamentoComboBox.TabIndex = 33
        Me.PagamentoComboBox.ValueMember = "Codigo"
        '
        'Desconto_1Label
        '
        Desconto_1Label.AutoSize = True
        Desconto_1Label.Location = New System.Drawing.Point(490, 23)
        Desconto_1Label.Name = "Desconto_1Label"
        Desconto_1Label.Text = "Desconto 1:"
        '
        'Desconto_1TextBox
        '
        Me.Desconto_1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Desconto_1", True))
        Me.Desconto_1TextBox.Location = New System.Drawing.Point(610, 20)
        Me.Desconto_1TextBox.Name = "Desconto_1TextBox"
        Me.Desconto_1TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Desconto_1TextBox.TabIndex = 34
        '
        'Dia_PagamentoLabel
        '
        Dia_PagamentoLabel.AutoSize = True
        Dia_PagamentoLabel.Location = New System.Drawing.Point(8, 49)
        Dia_PagamentoLabel.Name = "Dia_PagamentoLabel"
        Dia_PagamentoLabel.Text = "Dia pagamento:"
        '
        'Dia_PagamentoTextBox
        '
        Me.Dia_PagamentoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Dia_Pagamento", True))
        Me.Dia_PagamentoTextBox.Location = New System.Drawing.Point(128, 46)
        Me.Dia_PagamentoTextBox.Name = "Dia_PagamentoTextBox"
        Me.Dia_PagamentoTextBox.Size = New System.Drawing.Size(60, 20)
        Me.Dia_PagamentoTextBox.TabIndex = 35
        '
        'Desconto_2Label
        '
        Desconto_2Label.AutoSize = True
        Desconto_2Label.Location = New System.Drawing.Point(490, 49)
        Desconto_2Label.Name = "Desconto_2Label"
        Desconto_2Label.Text = "Desconto 2:"
        '
        'Desconto_2TextBox
        '
        Me.Desconto_2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Desconto_2", True))
        Me.Desconto_2TextBox.Location = New System.Drawing.Point(610, 46)
        Me.Desconto_2TextBox.Name = "Desconto_2TextBox"
        Me.Desconto_2TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Desconto_2TextBox.TabIndex = 36
        '
        'MoedaLabel
        '
        MoedaLabel.AutoSize = True
        MoedaLabel.Location = New System.Drawing.Point(8, 75)
        MoedaLabel.Name = "MoedaLabel"
        MoedaLabel.Text = "Moeda:"
        '
        'MoedaComboBox
        '
        Me.MoedaComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.FORNECEDORESBindingSource, "Moeda", True))
        Me.MoedaComboBox.DataSource = Me.TIPO_MOEDABindingSource
        Me.MoedaComboBox.DisplayMember = "Descricao"
        Me.MoedaComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MoedaComboBox.FormattingEnabled = True
        Me.MoedaComboBox.Location = New System.Drawing.Point(128, 72)
        Me.MoedaComboBox.Name = "MoedaComboBox"
        Me.MoedaComboBox.Size = New System.Drawing.Size(250, 20)
        Me.MoedaComboBox.TabIndex = 37
        Me.MoedaComboBox.ValueMember = "Codigo"
        '
        'Desconto_3Label
        '
        Desconto_3Label.AutoSize = True
        Desconto_3Label.Location = New System.Drawing.Point(490, 75)
        Desconto_3Label.Name = "Desconto_3Label"
        Desconto_3Label.Text = "Desconto 3:"
        '
        'Desconto_3TextBox
        '
        Me.Desconto_3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Desconto_3", True))
        Me.Desconto_3TextBox.Location = New System.Drawing.Point(610, 72)
        Me.Desconto_3TextBox.Name = "Desconto_3TextBox"
        Me.Desconto_3TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Desconto_3TextBox.TabIndex = 38
        '
        'Desconto_PPLabel
        '
        Desconto_PPLabel.AutoSize = True
        Desconto_PPLabel.Location = New System.Drawing.Point(8, 101)
        Desconto_PPLabel.Name = "Desconto_PPLabel"
        Desconto_PPLabel.Text = "Desconto PP:"
        '
        'Desconto_PPTextBox
        '
        Me.Desconto_PPTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Desconto_PP", True))
        Me.Desconto_PPTextBox.Location = New System.Drawing.Point(128, 98)
        Me.Desconto_PPTextBox.Name = "Desconto_PPTextBox"
        Me.Desconto_PPTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Desconto_PPTextBox.TabIndex = 39
        '
        'Percent_RetencaoLabel
        '
        Percent_RetencaoLabel.AutoSize = True
        Percent_RetencaoLabel.Location = New System.Drawing.Point(490, 101)
        Percent_RetencaoLabel.Name = "Percent_RetencaoLabel"
        Percent_RetencaoLabel.Text = "% Retenção:"
        '
        'Percent_RetencaoTextbox
        '
        Me.Percent_RetencaoTextbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Percent_Retencao", True))
        Me.Percent_RetencaoTextbox.Location = New System.Drawing.Point(610, 98)
        Me.Percent_RetencaoTextbox.Name = "Percent_RetencaoTextbox"
        Me.Percent_RetencaoTextbox.Size = New System.Drawing.Size(80, 20)
        Me.Percent_RetencaoTextbox.TabIndex = 40
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Regime_IVAComboBox)
        Me.GroupBox7.Controls.Add(Me.Serie_FacturasTextBox)
        Me.GroupBox7.Controls.Add(Me.RIsencaoComboBox)
        Me.GroupBox7.Controls.Add(Me.NCopiasTextBox)
        Me.GroupBox7.Controls.Add(Me.Percent_IRS_Serie_ATextBox)
        Me.GroupBox7.Controls.Add(Regime_IVALabel)
        Me.GroupBox7.Controls.Add(Serie_FacturasLabel)
        Me.GroupBox7.Controls.Add(RIsencaoLabel)
        Me.GroupBox7.Controls.Add(NCopiasLabel)
        Me.GroupBox7.Controls.Add(Percent_IRS_Serie_ALabel)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(980, 140)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Facturação e IVA"
        '
        'Regime_IVALabel
        '
        Regime_IVALabel.AutoSize = True
        Regime_IVALabel.Location = New System.Drawing.Point(8, 23)
        Regime_IVALabel.Name = "Regime_IVALabel"
        Regime_IVALabel.Text = "Regime IVA:"
        '
        'Regime_IVAComboBox
        '
        Me.Regime_IVAComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.FORNECEDORESBindingSource, "Regime_IVA", True))
        Me.Regime_IVAComboBox.DataSource = Me.TIPOS_IVABindingSource
        Me.Regime_IVAComboBox.DisplayMember = "Descricao"
        Me.Regime_IVAComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Regime_IVAComboBox.FormattingEnabled = True
        Me.Regime_IVAComboBox.Location = New System.Drawing.Point(128, 20)
        Me.Regime_IVAComboBox.Name = "Regime_IVAComboBox"
        Me.Regime_IVAComboBox.Size = New System.Drawing.Size(250, 20)
        Me.Regime_IVAComboBox.TabIndex = 41
        Me.Regime_IVAComboBox.ValueMember = "Codigo"
        '
        'Serie_FacturasLabel
        '
        Serie_FacturasLabel.AutoSize = True
        Serie_FacturasLabel.Location = New System.Drawing.Point(490, 23)
        Serie_FacturasLabel.Name = "Serie_FacturasLabel"
        Serie_FacturasLabel.Text = "Série facturas:"
        '
        'Serie_FacturasTextBox
        '
        Me.Serie_FacturasTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Serie_Facturas", True))
        Me.Serie_FacturasTextBox.MaxLength = 1
        Me.Serie_FacturasTextBox.Location = New System.Drawing.Point(610, 20)
        Me.Serie_FacturasTextBox.Name = "Serie_FacturasTextBox"
        Me.Serie_FacturasTextBox.Size = New System.Drawing.Size(40, 20)
        Me.Serie_FacturasTextBox.TabIndex = 42
        '
        'RIsencaoLabel
        '
        RIsencaoLabel.AutoSize = True
        RIsencaoLabel.Location = New System.Drawing.Point(8, 49)
        RIsencaoLabel.Name = "RIsencaoLabel"
        RIsencaoLabel.Text = "Isenção:"
        '
        'RIsencaoComboBox
        '
        Me.RIsencaoComboBox.DataSource = Me.ISENCOES_IVABindingSource
        Me.RIsencaoComboBox.DisplayMember = "Mencao_Doc"
        Me.RIsencaoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RIsencaoComboBox.FormattingEnabled = True
        Me.RIsencaoComboBox.Location = New System.Drawing.Point(128, 46)
        Me.RIsencaoComboBox.Name = "RIsencaoComboBox"
        Me.RIsencaoComboBox.Size = New System.Drawing.Size(350, 20)
        Me.RIsencaoComboBox.TabIndex = 43
        Me.RIsencaoComboBox.ValueMember = "Codigo"
        '
        'NCopiasLabel
        '
        NCopiasLabel.AutoSize = True
        NCopiasLabel.Location = New System.Drawing.Point(490, 49)
        NCopiasLabel.Name = "NCopiasLabel"
        NCopiasLabel.Text = "N.º cópias:"
        '
        'NCopiasTextBox
        '
        Me.NCopiasTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "NCopias", True))
        Me.NCopiasTextBox.Location = New System.Drawing.Point(610, 46)
        Me.NCopiasTextBox.Name = "NCopiasTextBox"
        Me.NCopiasTextBox.Size = New System.Drawing.Size(40, 20)
        Me.NCopiasTextBox.TabIndex = 44
        '
        'Percent_IRS_Serie_ALabel
        '
        Percent_IRS_Serie_ALabel.AutoSize = True
        Percent_IRS_Serie_ALabel.Location = New System.Drawing.Point(8, 75)
        Percent_IRS_Serie_ALabel.Name = "Percent_IRS_Serie_ALabel"
        Percent_IRS_Serie_ALabel.Text = "% IRS série A:"
        '
        'Percent_IRS_Serie_ATextBox
        '
        Me.Percent_IRS_Serie_ATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Percent_IRS_Serie_A", True))
        Me.Percent_IRS_Serie_ATextBox.Location = New System.Drawing.Point(128, 72)
        Me.Percent_IRS_Serie_ATextBox.Name = "Percent_IRS_Serie_ATextBox"
        Me.Percent_IRS_Serie_ATextBox.Size = New System.Drawing.Size(80, 20)
        Me.Percent_IRS_Serie_ATextBox.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(700, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "%"
        '
        'ObservacoesTextBox
        '
        Me.ObservacoesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FORNECEDORESBindingSource, "Observacoes", True))
        Me.ObservacoesTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ObservacoesTextBox.MaxLength = 1000
        Me.ObservacoesTextBox.Multiline = True
        Me.ObservacoesTextBox.Name = "ObservacoesTextBox"
        Me.ObservacoesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ObservacoesTextBox.TabIndex = 46
        '
        'PAISESBindingSource
        '
        Me.PAISESBindingSource.DataMember = "PAISES"
        Me.PAISESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'TIPO_MOEDABindingSource
        '
        Me.TIPO_MOEDABindingSource.DataMember = "TIPO_MOEDA"
        Me.TIPO_MOEDABindingSource.DataSource = Me.BrirobexDataSet
        '
        'COND_PAGAMENTOBindingSource
        '
        Me.COND_PAGAMENTOBindingSource.DataMember = "COND_PAGAMENTO"
        Me.COND_PAGAMENTOBindingSource.DataSource = Me.BrirobexDataSet
        '
        'TIPOS_IVABindingSource
        '
        Me.TIPOS_IVABindingSource.DataMember = "TIPOS_IVA"
        Me.TIPOS_IVABindingSource.DataSource = Me.BrirobexDataSet
        '
        'ISENCOES_IVABindingSource
        '
        Me.ISENCOES_IVABindingSource.DataMember = "ISENCOES_IVA"
        Me.ISENCOES_IVABindingSource.DataSource = Me.BrirobexDataSet
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FORNECEDORESDataGridView)
        Me.Panel1.Controls.Add(Me.MenuStrip2)
        Me.Panel1.Location = New System.Drawing.Point(8, 464)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 260)
        Me.Panel1.TabIndex = 2
        '
        'FORNECEDORESDataGridView
        '
        Me.FORNECEDORESDataGridView.AllowUserToAddRows = False
        Me.FORNECEDORESDataGridView.AllowUserToDeleteRows = False
        Me.FORNECEDORESDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.FORNECEDORESDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.FORNECEDORESDataGridView.AutoGenerateColumns = False
        Me.FORNECEDORESDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.FORNECEDORESDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FORNECEDORESDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FORNECEDORESDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodigoManual, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
        Me.FORNECEDORESDataGridView.DataSource = Me.FORNECEDORESBindingSource
        Me.FORNECEDORESDataGridView.Location = New System.Drawing.Point(8, 30)
        Me.FORNECEDORESDataGridView.Name = "FORNECEDORESDataGridView"
        Me.FORNECEDORESDataGridView.ReadOnly = True
        Me.FORNECEDORESDataGridView.RowHeadersVisible = False
        Me.FORNECEDORESDataGridView.RowTemplate.Height = 25
        Me.FORNECEDORESDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FORNECEDORESDataGridView.Size = New System.Drawing.Size(988, 222)
        Me.FORNECEDORESDataGridView.TabIndex = 1
        '
        'CodigoManual
        '
        Me.CodigoManual.DataPropertyName = "Codigo_Manual"
        Me.CodigoManual.HeaderText = "Código"
        Me.CodigoManual.Name = "CodigoManual"
        Me.CodigoManual.ReadOnly = True
        Me.CodigoManual.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Nome"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nome"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Telefone_1"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Telefone"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Fax"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "NIF"
        Me.DataGridViewTextBoxColumn13.HeaderText = "NIF"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesquisaToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip2.Size = New System.Drawing.Size(1004, 27)
        Me.MenuStrip2.TabIndex = 0
        '
        'PesquisaToolStripMenuItem
        '
        Me.PesquisaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoClienteToolStripMenuItem, Me.NomeClienteToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.PesquisaToolStripMenuItem.Name = "PesquisaToolStripMenuItem"
        Me.PesquisaToolStripMenuItem.Size = New System.Drawing.Size(66, 23)
        Me.PesquisaToolStripMenuItem.Text = "Pesquisa"
        '
        'CódigoClienteToolStripMenuItem
        '
        Me.CódigoClienteToolStripMenuItem.CheckOnClick = True
        Me.CódigoClienteToolStripMenuItem.Name = "CódigoClienteToolStripMenuItem"
        Me.CódigoClienteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CódigoClienteToolStripMenuItem.Text = "Código Fornecedor"
        '
        'NomeClienteToolStripMenuItem
        '
        Me.NomeClienteToolStripMenuItem.CheckOnClick = True
        Me.NomeClienteToolStripMenuItem.Checked = True
        Me.NomeClienteToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NomeClienteToolStripMenuItem.Name = "NomeClienteToolStripMenuItem"
        Me.NomeClienteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NomeClienteToolStripMenuItem.Text = "Nome Fornecedor"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem1.Text = "Limpar pesquisa"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BackColor = System.Drawing.Color.Beige
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(250, 23)
        '
        'FORNECEDORESTableAdapter
        '
        Me.FORNECEDORESTableAdapter.ClearBeforeFill = True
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
        'TIPOS_IVATableAdapter
        '
        Me.TIPOS_IVATableAdapter.ClearBeforeFill = True
        '
        'ISENCOES_IVATableAdapter
        '
        Me.ISENCOES_IVATableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Me.FORNECEDORESTableAdapter
        Me.TableAdapterManager.PAISESTableAdapter = Me.PAISESTableAdapter
        Me.TableAdapterManager.TIPO_MOEDATableAdapter = Me.TIPO_MOEDATableAdapter
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Me.COND_PAGAMENTOTableAdapter
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Me.TIPOS_IVATableAdapter
        Me.TableAdapterManager.ISENCOES_IVATableAdapter = Me.ISENCOES_IVATableAdapter
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Fornecedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 732)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FORNECEDORESBindingNavigator)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Fornecedores"
        Me.Text = "Fornecedores"
        CType(Me.FORNECEDORESBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FORNECEDORESBindingNavigator.ResumeLayout(False)
        Me.FORNECEDORESBindingNavigator.PerformLayout()
        CType(Me.FORNECEDORESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PAISESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPO_MOEDABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.COND_PAGAMENTOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_IVABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ISENCOES_IVABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FORNECEDORESDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
