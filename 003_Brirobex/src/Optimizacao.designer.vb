Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Optimizacao))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.View_MaquinasDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PastaOPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MComunicacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxChapaX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxChapaY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NNiveis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PosicaoChapa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Corte_Maximo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.View_MaquinasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.LOTES_TEMP_LNDataGridView = New System.Windows.Forms.DataGridView()
        Me.Cod_Lote_tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cod_auto_tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cod_op_Tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cod_Linha_tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Med_x_tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Med_Y_Tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantVD_tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodForma_Tmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTES_TEMP_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LOTES_LNDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cod_Auto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cod_OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cod_Linha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Med_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Med_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantVD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodForma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTES_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PRODUTOSDataGridView = New System.Windows.Forms.DataGridView()
        Me.Descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowE = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Cod_Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Medida_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Medida_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantCHP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Existen_Dispon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Espessura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TarjaX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TarjaY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TarjaX2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TarjaY2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Distancia_Min = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desperdicio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prioritario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Picked = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PRODUTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbWaste = New System.Windows.Forms.ListBox()
        Me.sts = New System.Windows.Forms.StatusStrip()
        Me.tsPrgBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tsPercent = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tstMaquina = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stsMouseXY = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblVersao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rbRapida = New System.Windows.Forms.RadioButton()
        Me.rbIntensiva = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.FORNECEDORESBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.cbStart = New System.Windows.Forms.ToolStripButton()
        Me.btnBack = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnConfigs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.OptimizaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtiquetasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSaveImage = New System.Windows.Forms.ToolStripButton()
        Me.TxtExportDebug = New System.Windows.Forms.ToolStripTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtVD = New System.Windows.Forms.TextBox()
        Me.TxtCod_Forn = New System.Windows.Forms.TextBox()
        Me.LOTES_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotalVidros = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotalChapas = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRendGlobal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbUtilizedSurface = New System.Windows.Forms.TextBox()
        Me.GridFormaLinha = New System.Windows.Forms.DataGridView()
        Me.DGSubMoldes = New System.Windows.Forms.DataGridView()
        Me.lblChapa = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.lblLenxWid = New System.Windows.Forms.Label()
        Me.grpEdit = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnInserirVidro = New System.Windows.Forms.ToolStripButton()
        Me.btnRemoverVidro = New System.Windows.Forms.ToolStripButton()
        Me.btnMoverVidro = New System.Windows.Forms.ToolStripButton()
        Me.PicEdited = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.save = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GpImprime = New System.Windows.Forms.GroupBox()
        Me.ChkROptimizacaoTotal = New System.Windows.Forms.CheckBox()
        Me.ChkRChapas_C_Detalhe = New System.Windows.Forms.CheckBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.ChkRChapas_Usadas = New System.Windows.Forms.CheckBox()
        Me.ChkRPecas_Lote = New System.Windows.Forms.CheckBox()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PRODUTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PRODUTOSTableAdapter()
        Me.LOTES_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_LNTableAdapter()
        Me.View_MaquinasTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.View_MaquinasTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.TxtCnc = New System.Windows.Forms.TextBox()
        Me.LOTES_TEMP_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_TEMP_LNTableAdapter()
        Me.LOTES_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_CBTableAdapter()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrntDoc3 = New Brirobex.PrntDoc()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.View_MaquinasDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.View_MaquinasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_TEMP_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_TEMP_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRODUTOSDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sts.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.FORNECEDORESBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FORNECEDORESBindingNavigator.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.LOTES_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFormaLinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGSubMoldes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEdit.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PicEdited, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GpImprime.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.Controls.Add(Me.View_MaquinasDataGridView)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LOTES_TEMP_LNDataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LOTES_LNDataGridView)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PRODUTOSDataGridView)
        '
        'View_MaquinasDataGridView
        '
        Me.View_MaquinasDataGridView.AllowUserToAddRows = False
        Me.View_MaquinasDataGridView.AllowUserToDeleteRows = False
        Me.View_MaquinasDataGridView.AllowUserToResizeRows = False
        Me.View_MaquinasDataGridView.AutoGenerateColumns = False
        Me.View_MaquinasDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.View_MaquinasDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.View_MaquinasDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewCheckBoxColumn1, Me.PastaOPT, Me.MComunicacao, Me.MaxChapaX, Me.MaxChapaY, Me.NNiveis, Me.PosicaoChapa, Me.Corte_Maximo})
        Me.View_MaquinasDataGridView.DataSource = Me.View_MaquinasBindingSource
        resources.ApplyResources(Me.View_MaquinasDataGridView, "View_MaquinasDataGridView")
        Me.View_MaquinasDataGridView.Name = "View_MaquinasDataGridView"
        Me.View_MaquinasDataGridView.ReadOnly = True
        Me.View_MaquinasDataGridView.RowHeadersVisible = False
        Me.View_MaquinasDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "DFabricante"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Modelo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Predefinicao"
        resources.ApplyResources(Me.DataGridViewCheckBoxColumn1, "DataGridViewCheckBoxColumn1")
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        '
        'PastaOPT
        '
        Me.PastaOPT.DataPropertyName = "Pasta_OPT"
        resources.ApplyResources(Me.PastaOPT, "PastaOPT")
        Me.PastaOPT.Name = "PastaOPT"
        Me.PastaOPT.ReadOnly = True
        '
        'MComunicacao
        '
        Me.MComunicacao.DataPropertyName = "Comunicacao"
        resources.ApplyResources(Me.MComunicacao, "MComunicacao")
        Me.MComunicacao.Name = "MComunicacao"
        Me.MComunicacao.ReadOnly = True
        '
        'MaxChapaX
        '
        Me.MaxChapaX.DataPropertyName = "Max_Chapa_X"
        resources.ApplyResources(Me.MaxChapaX, "MaxChapaX")
        Me.MaxChapaX.Name = "MaxChapaX"
        Me.MaxChapaX.ReadOnly = True
        '
        'MaxChapaY
        '
        Me.MaxChapaY.DataPropertyName = "Max_Chapa_Y"
        resources.ApplyResources(Me.MaxChapaY, "MaxChapaY")
        Me.MaxChapaY.Name = "MaxChapaY"
        Me.MaxChapaY.ReadOnly = True
        '
        'NNiveis
        '
        Me.NNiveis.DataPropertyName = "N_Niveis"
        resources.ApplyResources(Me.NNiveis, "NNiveis")
        Me.NNiveis.Name = "NNiveis"
        Me.NNiveis.ReadOnly = True
        '
        'PosicaoChapa
        '
        Me.PosicaoChapa.DataPropertyName = "Posicao_Chapa"
        resources.ApplyResources(Me.PosicaoChapa, "PosicaoChapa")
        Me.PosicaoChapa.Name = "PosicaoChapa"
        Me.PosicaoChapa.ReadOnly = True
        '
        'Corte_Maximo
        '
        Me.Corte_Maximo.DataPropertyName = "Corte_Maximo"
        resources.ApplyResources(Me.Corte_Maximo, "Corte_Maximo")
        Me.Corte_Maximo.Name = "Corte_Maximo"
        Me.Corte_Maximo.ReadOnly = True
        '
        'View_MaquinasBindingSource
        '
        Me.View_MaquinasBindingSource.DataMember = "View_Maquinas"
        Me.View_MaquinasBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LOTES_TEMP_LNDataGridView
        '
        Me.LOTES_TEMP_LNDataGridView.AllowUserToAddRows = False
        Me.LOTES_TEMP_LNDataGridView.AllowUserToDeleteRows = False
        Me.LOTES_TEMP_LNDataGridView.AutoGenerateColumns = False
        Me.LOTES_TEMP_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LOTES_TEMP_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Cod_Lote_tmp, Me.cod_auto_tmp, Me.Cod_op_Tmp, Me.Cod_Linha_tmp, Me.Med_x_tmp, Me.Med_Y_Tmp, Me.QuantVD_tmp, Me.CodForma_Tmp})
        Me.LOTES_TEMP_LNDataGridView.DataSource = Me.LOTES_TEMP_LNBindingSource
        resources.ApplyResources(Me.LOTES_TEMP_LNDataGridView, "LOTES_TEMP_LNDataGridView")
        Me.LOTES_TEMP_LNDataGridView.Name = "LOTES_TEMP_LNDataGridView"
        Me.LOTES_TEMP_LNDataGridView.ReadOnly = True
        '
        'Cod_Lote_tmp
        '
        Me.Cod_Lote_tmp.DataPropertyName = "Cod_Lote"
        resources.ApplyResources(Me.Cod_Lote_tmp, "Cod_Lote_tmp")
        Me.Cod_Lote_tmp.Name = "Cod_Lote_tmp"
        Me.Cod_Lote_tmp.ReadOnly = True
        '
        'cod_auto_tmp
        '
        Me.cod_auto_tmp.DataPropertyName = "Cod_Auto"
        resources.ApplyResources(Me.cod_auto_tmp, "cod_auto_tmp")
        Me.cod_auto_tmp.Name = "cod_auto_tmp"
        Me.cod_auto_tmp.ReadOnly = True
        '
        'Cod_op_Tmp
        '
        Me.Cod_op_Tmp.DataPropertyName = "Cod_OP"
        resources.ApplyResources(Me.Cod_op_Tmp, "Cod_op_Tmp")
        Me.Cod_op_Tmp.Name = "Cod_op_Tmp"
        Me.Cod_op_Tmp.ReadOnly = True
        '
        'Cod_Linha_tmp
        '
        Me.Cod_Linha_tmp.DataPropertyName = "Cod_Linha"
        resources.ApplyResources(Me.Cod_Linha_tmp, "Cod_Linha_tmp")
        Me.Cod_Linha_tmp.Name = "Cod_Linha_tmp"
        Me.Cod_Linha_tmp.ReadOnly = True
        '
        'Med_x_tmp
        '
        Me.Med_x_tmp.DataPropertyName = "Med_X"
        resources.ApplyResources(Me.Med_x_tmp, "Med_x_tmp")
        Me.Med_x_tmp.Name = "Med_x_tmp"
        Me.Med_x_tmp.ReadOnly = True
        '
        'Med_Y_Tmp
        '
        Me.Med_Y_Tmp.DataPropertyName = "Med_Y"
        resources.ApplyResources(Me.Med_Y_Tmp, "Med_Y_Tmp")
        Me.Med_Y_Tmp.Name = "Med_Y_Tmp"
        Me.Med_Y_Tmp.ReadOnly = True
        '
        'QuantVD_tmp
        '
        Me.QuantVD_tmp.DataPropertyName = "Quantidade"
        resources.ApplyResources(Me.QuantVD_tmp, "QuantVD_tmp")
        Me.QuantVD_tmp.Name = "QuantVD_tmp"
        Me.QuantVD_tmp.ReadOnly = True
        '
        'CodForma_Tmp
        '
        Me.CodForma_Tmp.DataPropertyName = "CodForma"
        resources.ApplyResources(Me.CodForma_Tmp, "CodForma_Tmp")
        Me.CodForma_Tmp.Name = "CodForma_Tmp"
        Me.CodForma_Tmp.ReadOnly = True
        '
        'LOTES_TEMP_LNBindingSource
        '
        Me.LOTES_TEMP_LNBindingSource.DataMember = "LOTES_TEMP_LN"
        Me.LOTES_TEMP_LNBindingSource.DataSource = Me.BrirobexDataSet
        '
        'LOTES_LNDataGridView
        '
        Me.LOTES_LNDataGridView.AllowUserToAddRows = False
        Me.LOTES_LNDataGridView.AllowUserToDeleteRows = False
        Me.LOTES_LNDataGridView.AutoGenerateColumns = False
        Me.LOTES_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.Cod_Auto, Me.Cod_OP, Me.Cod_Linha, Me.Med_X, Me.Med_Y, Me.QuantVD, Me.CodForma, Me.Prior})
        Me.LOTES_LNDataGridView.DataSource = Me.LOTES_LNBindingSource
        resources.ApplyResources(Me.LOTES_LNDataGridView, "LOTES_LNDataGridView")
        Me.LOTES_LNDataGridView.Name = "LOTES_LNDataGridView"
        Me.LOTES_LNDataGridView.ReadOnly = True
        Me.LOTES_LNDataGridView.RowHeadersVisible = False
        Me.LOTES_LNDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.LOTES_LNDataGridView.RowTemplate.Height = 24
        Me.LOTES_LNDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Cod_Lote"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn28, "DataGridViewTextBoxColumn28")
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'Cod_Auto
        '
        Me.Cod_Auto.DataPropertyName = "Cod_Auto"
        resources.ApplyResources(Me.Cod_Auto, "Cod_Auto")
        Me.Cod_Auto.Name = "Cod_Auto"
        Me.Cod_Auto.ReadOnly = True
        '
        'Cod_OP
        '
        Me.Cod_OP.DataPropertyName = "Cod_OP"
        resources.ApplyResources(Me.Cod_OP, "Cod_OP")
        Me.Cod_OP.Name = "Cod_OP"
        Me.Cod_OP.ReadOnly = True
        '
        'Cod_Linha
        '
        Me.Cod_Linha.DataPropertyName = "Cod_Linha"
        resources.ApplyResources(Me.Cod_Linha, "Cod_Linha")
        Me.Cod_Linha.Name = "Cod_Linha"
        Me.Cod_Linha.ReadOnly = True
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
        'QuantVD
        '
        Me.QuantVD.DataPropertyName = "Quantidade"
        resources.ApplyResources(Me.QuantVD, "QuantVD")
        Me.QuantVD.Name = "QuantVD"
        Me.QuantVD.ReadOnly = True
        '
        'CodForma
        '
        Me.CodForma.DataPropertyName = "CodForma"
        resources.ApplyResources(Me.CodForma, "CodForma")
        Me.CodForma.Name = "CodForma"
        Me.CodForma.ReadOnly = True
        '
        'Prior
        '
        Me.Prior.DataPropertyName = "Prioritario"
        resources.ApplyResources(Me.Prior, "Prior")
        Me.Prior.Name = "Prior"
        Me.Prior.ReadOnly = True
        '
        'LOTES_LNBindingSource
        '
        Me.LOTES_LNBindingSource.DataMember = "LOTES_LN"
        Me.LOTES_LNBindingSource.DataSource = Me.BrirobexDataSet
        '
        'PRODUTOSDataGridView
        '
        Me.PRODUTOSDataGridView.AllowUserToAddRows = False
        Me.PRODUTOSDataGridView.AllowUserToDeleteRows = False
        Me.PRODUTOSDataGridView.AutoGenerateColumns = False
        Me.PRODUTOSDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.PRODUTOSDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descricao, Me.LowE, Me.Cod_Produto, Me.Medida_X, Me.Medida_Y, Me.QuantCHP, Me.Existen_Dispon, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Espessura, Me.TarjaX, Me.TarjaY, Me.TarjaX2, Me.TarjaY2, Me.Distancia_Min, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn25, Me.Desperdicio, Me.DataGridViewTextBoxColumn26, Me.Prioritario, Me.Picked})
        Me.PRODUTOSDataGridView.DataSource = Me.PRODUTOSBindingSource
        resources.ApplyResources(Me.PRODUTOSDataGridView, "PRODUTOSDataGridView")
        Me.PRODUTOSDataGridView.Name = "PRODUTOSDataGridView"
        Me.PRODUTOSDataGridView.RowHeadersVisible = False
        Me.PRODUTOSDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PRODUTOSDataGridView.RowTemplate.Height = 24
        Me.PRODUTOSDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Descricao
        '
        Me.Descricao.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.Descricao, "Descricao")
        Me.Descricao.Name = "Descricao"
        Me.Descricao.ReadOnly = True
        '
        'LowE
        '
        Me.LowE.DataPropertyName = "Tipo_Prod_3"
        resources.ApplyResources(Me.LowE, "LowE")
        Me.LowE.Name = "LowE"
        Me.LowE.ReadOnly = True
        '
        'Cod_Produto
        '
        Me.Cod_Produto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Cod_Produto.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.Cod_Produto, "Cod_Produto")
        Me.Cod_Produto.Name = "Cod_Produto"
        Me.Cod_Produto.ReadOnly = True
        '
        'Medida_X
        '
        Me.Medida_X.DataPropertyName = "Med_X"
        resources.ApplyResources(Me.Medida_X, "Medida_X")
        Me.Medida_X.Name = "Medida_X"
        Me.Medida_X.ReadOnly = True
        '
        'Medida_Y
        '
        Me.Medida_Y.DataPropertyName = "Med_Y"
        resources.ApplyResources(Me.Medida_Y, "Medida_Y")
        Me.Medida_Y.Name = "Medida_Y"
        Me.Medida_Y.ReadOnly = True
        '
        'QuantCHP
        '
        Me.QuantCHP.DataPropertyName = "Existencias"
        resources.ApplyResources(Me.QuantCHP, "QuantCHP")
        Me.QuantCHP.Name = "QuantCHP"
        Me.QuantCHP.ReadOnly = True
        '
        'Existen_Dispon
        '
        Me.Existen_Dispon.DataPropertyName = "Existen_Dispon"
        resources.ApplyResources(Me.Existen_Dispon, "Existen_Dispon")
        Me.Existen_Dispon.Name = "Existen_Dispon"
        Me.Existen_Dispon.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Categoria"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Peso"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cor"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'Espessura
        '
        Me.Espessura.DataPropertyName = "Espessura"
        resources.ApplyResources(Me.Espessura, "Espessura")
        Me.Espessura.Name = "Espessura"
        Me.Espessura.ReadOnly = True
        '
        'TarjaX
        '
        Me.TarjaX.DataPropertyName = "Recorte_X1"
        resources.ApplyResources(Me.TarjaX, "TarjaX")
        Me.TarjaX.Name = "TarjaX"
        '
        'TarjaY
        '
        Me.TarjaY.DataPropertyName = "Recorte_Y1"
        resources.ApplyResources(Me.TarjaY, "TarjaY")
        Me.TarjaY.Name = "TarjaY"
        '
        'TarjaX2
        '
        Me.TarjaX2.DataPropertyName = "Recorte_X2"
        resources.ApplyResources(Me.TarjaX2, "TarjaX2")
        Me.TarjaX2.Name = "TarjaX2"
        '
        'TarjaY2
        '
        Me.TarjaY2.DataPropertyName = "Recorte_Y2"
        resources.ApplyResources(Me.TarjaY2, "TarjaY2")
        Me.TarjaY2.Name = "TarjaY2"
        '
        'Distancia_Min
        '
        Me.Distancia_Min.DataPropertyName = "Distancia_Min"
        resources.ApplyResources(Me.Distancia_Min, "Distancia_Min")
        Me.Distancia_Min.Name = "Distancia_Min"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Molatura"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Transv_X"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Transv_Y"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Desperdicio_X"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Desperdicio_Y"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Rec_Aut_Form"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18")
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Ang_Rec_Aut"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn19, "DataGridViewTextBoxColumn19")
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Armazem"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn21, "DataGridViewTextBoxColumn21")
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Cavalete"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn22, "DataGridViewTextBoxColumn22")
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Transv_XY"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn25, "DataGridViewTextBoxColumn25")
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'Desperdicio
        '
        Me.Desperdicio.DataPropertyName = "Desperdicio"
        resources.ApplyResources(Me.Desperdicio, "Desperdicio")
        Me.Desperdicio.Name = "Desperdicio"
        Me.Desperdicio.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Notas"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn26, "DataGridViewTextBoxColumn26")
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'Prioritario
        '
        Me.Prioritario.DataPropertyName = "Prioritario"
        resources.ApplyResources(Me.Prioritario, "Prioritario")
        Me.Prioritario.Name = "Prioritario"
        '
        'Picked
        '
        resources.ApplyResources(Me.Picked, "Picked")
        Me.Picked.Name = "Picked"
        Me.Picked.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Picked.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PRODUTOSBindingSource
        '
        Me.PRODUTOSBindingSource.DataMember = "PRODUTOS"
        Me.PRODUTOSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'lbWaste
        '
        Me.lbWaste.BackColor = System.Drawing.SystemColors.Window
        Me.lbWaste.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lbWaste, "lbWaste")
        Me.lbWaste.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbWaste.Name = "lbWaste"
        '
        'sts
        '
        Me.sts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsPrgBar1, Me.tsPercent, Me.tstMaquina, Me.stsMouseXY, Me.lblVersao})
        resources.ApplyResources(Me.sts, "sts")
        Me.sts.Name = "sts"
        '
        'tsPrgBar1
        '
        Me.tsPrgBar1.Name = "tsPrgBar1"
        resources.ApplyResources(Me.tsPrgBar1, "tsPrgBar1")
        '
        'tsPercent
        '
        resources.ApplyResources(Me.tsPercent, "tsPercent")
        Me.tsPercent.Name = "tsPercent"
        '
        'tstMaquina
        '
        Me.tstMaquina.Name = "tstMaquina"
        resources.ApplyResources(Me.tstMaquina, "tstMaquina")
        '
        'stsMouseXY
        '
        resources.ApplyResources(Me.stsMouseXY, "stsMouseXY")
        Me.stsMouseXY.Name = "stsMouseXY"
        Me.stsMouseXY.Spring = True
        '
        'lblVersao
        '
        Me.lblVersao.Name = "lblVersao"
        resources.ApplyResources(Me.lblVersao, "lblVersao")
        Me.lblVersao.Spring = True
        '
        'rbRapida
        '
        resources.ApplyResources(Me.rbRapida, "rbRapida")
        Me.rbRapida.Checked = True
        Me.rbRapida.Name = "rbRapida"
        Me.rbRapida.TabStop = True
        Me.rbRapida.UseVisualStyleBackColor = True
        '
        'rbIntensiva
        '
        resources.ApplyResources(Me.rbIntensiva, "rbIntensiva")
        Me.rbIntensiva.Name = "rbIntensiva"
        Me.rbIntensiva.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rbIntensiva)
        Me.GroupBox1.Controls.Add(Me.rbRapida)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'btnNext
        '
        resources.ApplyResources(Me.btnNext, "btnNext")
        Me.btnNext.Name = "btnNext"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        resources.ApplyResources(Me.btnPrevious, "btnPrevious")
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'FORNECEDORESBindingNavigator
        '
        Me.FORNECEDORESBindingNavigator.AddNewItem = Nothing
        resources.ApplyResources(Me.FORNECEDORESBindingNavigator, "FORNECEDORESBindingNavigator")
        Me.FORNECEDORESBindingNavigator.CountItem = Nothing
        Me.FORNECEDORESBindingNavigator.DeleteItem = Nothing
        Me.FORNECEDORESBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.FORNECEDORESBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.FORNECEDORESBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cbStart, Me.btnBack, Me.ToolStripSeparator1, Me.btnConfigs, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripDropDownButton1, Me.cmdSaveImage, Me.TxtExportDebug})
        Me.FORNECEDORESBindingNavigator.MoveFirstItem = Nothing
        Me.FORNECEDORESBindingNavigator.MoveLastItem = Nothing
        Me.FORNECEDORESBindingNavigator.MoveNextItem = Nothing
        Me.FORNECEDORESBindingNavigator.MovePreviousItem = Nothing
        Me.FORNECEDORESBindingNavigator.Name = "FORNECEDORESBindingNavigator"
        Me.FORNECEDORESBindingNavigator.PositionItem = Nothing
        '
        'cbStart
        '
        Me.cbStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cbStart.Image = My.Resources.Resources.optimiza
        resources.ApplyResources(Me.cbStart, "cbStart")
        Me.cbStart.Name = "cbStart"
        '
        'btnBack
        '
        Me.btnBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBack.Image = My.Resources.Resources.player_rew
        resources.ApplyResources(Me.btnBack, "btnBack")
        Me.btnBack.Name = "btnBack"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'btnConfigs
        '
        Me.btnConfigs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnConfigs.Image = My.Resources.Resources.configure
        resources.ApplyResources(Me.btnConfigs, "btnConfigs")
        Me.btnConfigs.Name = "btnConfigs"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Image = My.Resources.Resources.editOpti
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.exportOpti
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptimizaçãoToolStripMenuItem, Me.EtiquetasToolStripMenuItem})
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.printer1
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'OptimizaçãoToolStripMenuItem
        '
        Me.OptimizaçãoToolStripMenuItem.Name = "OptimizaçãoToolStripMenuItem"
        resources.ApplyResources(Me.OptimizaçãoToolStripMenuItem, "OptimizaçãoToolStripMenuItem")
        '
        'EtiquetasToolStripMenuItem
        '
        Me.EtiquetasToolStripMenuItem.Name = "EtiquetasToolStripMenuItem"
        resources.ApplyResources(Me.EtiquetasToolStripMenuItem, "EtiquetasToolStripMenuItem")
        '
        'cmdSaveImage
        '
        Me.cmdSaveImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSaveImage.Image = My.Resources.Resources.colors
        resources.ApplyResources(Me.cmdSaveImage, "cmdSaveImage")
        Me.cmdSaveImage.Name = "cmdSaveImage"
        '
        'TxtExportDebug
        '
        resources.ApplyResources(Me.TxtExportDebug, "TxtExportDebug")
        Me.TxtExportDebug.Name = "TxtExportDebug"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.txtVD)
        Me.GroupBox3.Controls.Add(Me.TxtCod_Forn)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lbWaste)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtTotalVidros)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtTotalChapas)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtRendGlobal)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.tbUtilizedSurface)
        Me.GroupBox3.Controls.Add(Me.GridFormaLinha)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'txtVD
        '
        Me.txtVD.AcceptsReturn = True
        Me.txtVD.BackColor = System.Drawing.SystemColors.Window
        Me.txtVD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtVD, "txtVD")
        Me.txtVD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVD.Name = "txtVD"
        Me.txtVD.ReadOnly = True
        '
        'TxtCod_Forn
        '
        Me.TxtCod_Forn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LOTES_CBBindingSource, "CodFornecedor", True))
        resources.ApplyResources(Me.TxtCod_Forn, "TxtCod_Forn")
        Me.TxtCod_Forn.Name = "TxtCod_Forn"
        '
        'LOTES_CBBindingSource
        '
        Me.LOTES_CBBindingSource.DataMember = "LOTES_CB"
        Me.LOTES_CBBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'txtTotalVidros
        '
        Me.txtTotalVidros.AcceptsReturn = True
        Me.txtTotalVidros.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotalVidros.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtTotalVidros, "txtTotalVidros")
        Me.txtTotalVidros.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTotalVidros.Name = "txtTotalVidros"
        Me.txtTotalVidros.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'txtTotalChapas
        '
        Me.txtTotalChapas.AcceptsReturn = True
        Me.txtTotalChapas.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotalChapas.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtTotalChapas, "txtTotalChapas")
        Me.txtTotalChapas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTotalChapas.Name = "txtTotalChapas"
        Me.txtTotalChapas.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'txtRendGlobal
        '
        Me.txtRendGlobal.AcceptsReturn = True
        Me.txtRendGlobal.BackColor = System.Drawing.SystemColors.Window
        Me.txtRendGlobal.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtRendGlobal, "txtRendGlobal")
        Me.txtRendGlobal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRendGlobal.Name = "txtRendGlobal"
        Me.txtRendGlobal.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'tbUtilizedSurface
        '
        Me.tbUtilizedSurface.AcceptsReturn = True
        Me.tbUtilizedSurface.BackColor = System.Drawing.SystemColors.Window
        Me.tbUtilizedSurface.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.tbUtilizedSurface, "tbUtilizedSurface")
        Me.tbUtilizedSurface.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbUtilizedSurface.Name = "tbUtilizedSurface"
        Me.tbUtilizedSurface.ReadOnly = True
        '
        'GridFormaLinha
        '
        Me.GridFormaLinha.AllowUserToAddRows = False
        Me.GridFormaLinha.AllowUserToDeleteRows = False
        Me.GridFormaLinha.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.GridFormaLinha, "GridFormaLinha")
        Me.GridFormaLinha.Name = "GridFormaLinha"
        Me.GridFormaLinha.ReadOnly = True
        '
        'DGSubMoldes
        '
        Me.DGSubMoldes.AllowUserToAddRows = False
        Me.DGSubMoldes.AllowUserToDeleteRows = False
        Me.DGSubMoldes.AllowUserToResizeRows = False
        Me.DGSubMoldes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DGSubMoldes, "DGSubMoldes")
        Me.DGSubMoldes.Name = "DGSubMoldes"
        Me.DGSubMoldes.ReadOnly = True
        Me.DGSubMoldes.RowHeadersVisible = False
        '
        'lblChapa
        '
        resources.ApplyResources(Me.lblChapa, "lblChapa")
        Me.lblChapa.BackColor = System.Drawing.Color.Transparent
        Me.lblChapa.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChapa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChapa.Name = "lblChapa"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Picture1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Picture1
        '
        resources.ApplyResources(Me.Picture1, "Picture1")
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabStop = False
        '
        'lblLenxWid
        '
        resources.ApplyResources(Me.lblLenxWid, "lblLenxWid")
        Me.lblLenxWid.BackColor = System.Drawing.Color.Transparent
        Me.lblLenxWid.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLenxWid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLenxWid.Name = "lblLenxWid"
        '
        'grpEdit
        '
        Me.grpEdit.BackColor = System.Drawing.Color.Transparent
        Me.grpEdit.Controls.Add(Me.ToolStrip1)
        Me.grpEdit.Controls.Add(Me.PicEdited)
        resources.ApplyResources(Me.grpEdit, "grpEdit")
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.TabStop = False
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnInserirVidro, Me.btnRemoverVidro, Me.btnMoverVidro})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'btnInserirVidro
        '
        Me.btnInserirVidro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInserirVidro.Image = My.Resources.Resources.VSimples
        resources.ApplyResources(Me.btnInserirVidro, "btnInserirVidro")
        Me.btnInserirVidro.Name = "btnInserirVidro"
        '
        'btnRemoverVidro
        '
        Me.btnRemoverVidro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRemoverVidro.Image = My.Resources.Resources.RVSimples
        resources.ApplyResources(Me.btnRemoverVidro, "btnRemoverVidro")
        Me.btnRemoverVidro.Name = "btnRemoverVidro"
        '
        'btnMoverVidro
        '
        Me.btnMoverVidro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMoverVidro.Image = My.Resources.Resources.MVSimples
        resources.ApplyResources(Me.btnMoverVidro, "btnMoverVidro")
        Me.btnMoverVidro.Name = "btnMoverVidro"
        '
        'PicEdited
        '
        Me.PicEdited.BackColor = System.Drawing.SystemColors.Control
        Me.PicEdited.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicEdited.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PicEdited, "PicEdited")
        Me.PicEdited.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicEdited.Name = "PicEdited"
        Me.PicEdited.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.SplitContainer1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'GpImprime
        '
        Me.GpImprime.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.GpImprime, "GpImprime")
        Me.GpImprime.Controls.Add(Me.ChkROptimizacaoTotal)
        Me.GpImprime.Controls.Add(Me.ChkRChapas_C_Detalhe)
        Me.GpImprime.Controls.Add(Me.BtnCancel)
        Me.GpImprime.Controls.Add(Me.ChkRChapas_Usadas)
        Me.GpImprime.Controls.Add(Me.ChkRPecas_Lote)
        Me.GpImprime.Controls.Add(Me.BtnPrint)
        Me.GpImprime.Name = "GpImprime"
        Me.GpImprime.TabStop = False
        '
        'ChkROptimizacaoTotal
        '
        resources.ApplyResources(Me.ChkROptimizacaoTotal, "ChkROptimizacaoTotal")
        Me.ChkROptimizacaoTotal.Checked = True
        Me.ChkROptimizacaoTotal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkROptimizacaoTotal.Name = "ChkROptimizacaoTotal"
        Me.ChkROptimizacaoTotal.UseVisualStyleBackColor = True
        '
        'ChkRChapas_C_Detalhe
        '
        resources.ApplyResources(Me.ChkRChapas_C_Detalhe, "ChkRChapas_C_Detalhe")
        Me.ChkRChapas_C_Detalhe.Checked = True
        Me.ChkRChapas_C_Detalhe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRChapas_C_Detalhe.Name = "ChkRChapas_C_Detalhe"
        Me.ChkRChapas_C_Detalhe.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Tag = ""
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'ChkRChapas_Usadas
        '
        resources.ApplyResources(Me.ChkRChapas_Usadas, "ChkRChapas_Usadas")
        Me.ChkRChapas_Usadas.Checked = True
        Me.ChkRChapas_Usadas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRChapas_Usadas.Name = "ChkRChapas_Usadas"
        Me.ChkRChapas_Usadas.UseVisualStyleBackColor = True
        '
        'ChkRPecas_Lote
        '
        resources.ApplyResources(Me.ChkRPecas_Lote, "ChkRPecas_Lote")
        Me.ChkRPecas_Lote.Checked = True
        Me.ChkRPecas_Lote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRPecas_Lote.Name = "ChkRPecas_Lote"
        Me.ChkRPecas_Lote.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'PRODUTOSTableAdapter
        '
        Me.PRODUTOSTableAdapter.ClearBeforeFill = True
        '
        'LOTES_LNTableAdapter
        '
        Me.LOTES_LNTableAdapter.ClearBeforeFill = True
        '
        'View_MaquinasTableAdapter
        '
        Me.View_MaquinasTableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.LOTES_LNTableAdapter = Me.LOTES_LNTableAdapter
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
        'TxtCnc
        '
        resources.ApplyResources(Me.TxtCnc, "TxtCnc")
        Me.TxtCnc.Name = "TxtCnc"
        '
        'LOTES_TEMP_LNTableAdapter
        '
        Me.LOTES_TEMP_LNTableAdapter.ClearBeforeFill = True
        '
        'LOTES_CBTableAdapter
        '
        Me.LOTES_CBTableAdapter.ClearBeforeFill = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowCurrentPage = True
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrntDoc3
        Me.PrintDialog1.PrintToFile = True
        Me.PrintDialog1.ShowHelp = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrntDoc3
        '
        Me.PrntDoc3.DocumentName = "Optimização"
        '
        'PrintPreviewDialog1
        '
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.Document = Me.PrntDoc3
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.UseAntiAlias = True
        '
        'Optimizacao
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLenxWid)
        Me.Controls.Add(Me.DGSubMoldes)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.TxtCnc)
        Me.Controls.Add(Me.lblChapa)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FORNECEDORESBindingNavigator)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.sts)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GpImprime)
        Me.DoubleBuffered = True
        Me.Name = "Optimizacao"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.View_MaquinasDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.View_MaquinasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_TEMP_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_TEMP_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRODUTOSDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRODUTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sts.ResumeLayout(False)
        Me.sts.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.FORNECEDORESBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FORNECEDORESBindingNavigator.ResumeLayout(False)
        Me.FORNECEDORESBindingNavigator.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.LOTES_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFormaLinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGSubMoldes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEdit.ResumeLayout(False)
        Me.grpEdit.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PicEdited, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GpImprime.ResumeLayout(False)
        Me.GpImprime.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
