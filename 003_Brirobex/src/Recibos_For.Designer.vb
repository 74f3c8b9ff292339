<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Recibos_For
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.components = New System.ComponentModel.Container()
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim Cod_ClienteLabel As System.Windows.Forms.Label
        Dim Nome_ClienteLabel As System.Windows.Forms.Label
        Dim Data_EmissãoLabel As System.Windows.Forms.Label
        Dim PagoLabel As System.Windows.Forms.Label
        Dim PendenteLabel As System.Windows.Forms.Label
        Dim Valor_TotalLabel As System.Windows.Forms.Label
        Dim Valor_DividaLabel As System.Windows.Forms.Label
        Dim DescricaoLabel As System.Windows.Forms.Label
        Dim DescontoLabel As System.Windows.Forms.Label
        Dim GrandTotalLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Num_ChequeLabel As System.Windows.Forms.Label
        Dim BancoLabel As System.Windows.Forms.Label
        Dim Num_Conta_TrfLabel As System.Windows.Forms.Label
        Dim Codigo_AutoLabel As System.Windows.Forms.Label
        Dim NRecLabel As System.Windows.Forms.Label
        Dim Valor_ExtensoLabel As System.Windows.Forms.Label
        Dim CodRecPagoLabel As System.Windows.Forms.Label
        Dim Data_PagoLabel As System.Windows.Forms.Label
        Dim ValorLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim DataChequeLabel As System.Windows.Forms.Label
        Me.RECIBOS_CBBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.RECIBOS_FOR_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.RECIBOS_FOR_CBBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.RECIBOS_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RECIBOS_FOR_CBDataGridView = New System.Windows.Forms.DataGridView()
        Me.Estado = New System.Windows.Forms.DataGridViewImageColumn()
        Me.RecPago = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodRec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nome_Fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data_Pagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor_Divida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DGAnosMeses = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoReciboToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.cboMeses = New System.Windows.Forms.ToolStripComboBox()
        Me.cboAnos = New System.Windows.Forms.ToolStripComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GrandTotalTextBox = New System.Windows.Forms.TextBox()
        Me.DescontoTextBox = New System.Windows.Forms.TextBox()
        Me.Valor_ExtensoTextBox = New System.Windows.Forms.TextBox()
        Me.DescricaoTextBox = New System.Windows.Forms.TextBox()
        Me.Recibo_CPNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ABRVDOCSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PendenteRadioButton = New System.Windows.Forms.RadioButton()
        Me.PagoRadioButton = New System.Windows.Forms.RadioButton()
        Me.NRecTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RECIBOS_FOR_LNDataGridView = New System.Windows.Forms.DataGridView()
        Me.RECIBOS_FOR_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ENCCONTASRadioButton = New System.Windows.Forms.RadioButton()
        Me.DebitoRadioButton = New System.Windows.Forms.RadioButton()
        Me.Num_Conta_TrfTextBox = New System.Windows.Forms.TextBox()
        Me.BancoTextBox = New System.Windows.Forms.TextBox()
        Me.Num_ChequeTextBox = New System.Windows.Forms.TextBox()
        Me.LetrasRadioButton = New System.Windows.Forms.RadioButton()
        Me.TransferenciaRadioButton = New System.Windows.Forms.RadioButton()
        Me.NumerarioRadioButton = New System.Windows.Forms.RadioButton()
        Me.ChequeRadioButton = New System.Windows.Forms.RadioButton()
        Me.CodRecPagoTextBox = New System.Windows.Forms.TextBox()
        Me.Codigo_AutoTextBox1 = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox1 = New System.Windows.Forms.TextBox()
        Me.Data_PagoDateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ValorTextBox = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ExtensoTextBox = New System.Windows.Forms.TextBox()
        Me.Codigo_AutoTextBox = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox = New System.Windows.Forms.TextBox()
        Me.Cod_ClienteTextBox = New System.Windows.Forms.TextBox()
        Me.Nome_ClienteTextBox = New System.Windows.Forms.TextBox()
        Me.Data_PagoDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Data_EmissãoDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Valor_TotalTextBox = New System.Windows.Forms.TextBox()
        Me.Valor_DividaTextBox = New System.Windows.Forms.TextBox()
        Me.RECIBOS_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RECIBOS_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.RECIBOS_CBTableAdapter()
        Me.RECIBOS_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.RECIBOS_LNTableAdapter()
        Me.ABRVDOCSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ABRVDOCSTableAdapter()
        Me.RECIBOS_FOR_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.RECIBOS_FOR_CBTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.RECIBOS_FOR_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.RECIBOS_FOR_LNTableAdapter()
        Me.DataChequeDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.CodRecPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data_Pago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Codigo_AutoLabel = New System.Windows.Forms.Label()
        CodigoLabel = New System.Windows.Forms.Label()
        Cod_ClienteLabel = New System.Windows.Forms.Label()
        Nome_ClienteLabel = New System.Windows.Forms.Label()
        Data_EmissãoLabel = New System.Windows.Forms.Label()
        PagoLabel = New System.Windows.Forms.Label()
        PendenteLabel = New System.Windows.Forms.Label()
        Valor_TotalLabel = New System.Windows.Forms.Label()
        Valor_DividaLabel = New System.Windows.Forms.Label()
        DescricaoLabel = New System.Windows.Forms.Label()
        NRecLabel = New System.Windows.Forms.Label()
        Data_PagoLabel = New System.Windows.Forms.Label()
        ValorLabel = New System.Windows.Forms.Label()
        CodRecPagoLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Valor_ExtensoLabel = New System.Windows.Forms.Label()
        Num_ChequeLabel = New System.Windows.Forms.Label()
        BancoLabel = New System.Windows.Forms.Label()
        Num_Conta_TrfLabel = New System.Windows.Forms.Label()
        DescontoLabel = New System.Windows.Forms.Label()
        GrandTotalLabel = New System.Windows.Forms.Label()
        DataChequeLabel = New System.Windows.Forms.Label()
        CType(Me.RECIBOS_CBBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RECIBOS_CBBindingNavigator.SuspendLayout()
        CType(Me.RECIBOS_FOR_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RECIBOS_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RECIBOS_FOR_CBDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DGAnosMeses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Recibo_CPNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ABRVDOCSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.RECIBOS_FOR_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RECIBOS_FOR_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.RECIBOS_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Codigo_AutoLabel
        '
        Codigo_AutoLabel.AutoSize = True
        Codigo_AutoLabel.Location = New System.Drawing.Point(110, 130)
        Codigo_AutoLabel.Name = "Codigo_AutoLabel"
        Codigo_AutoLabel.Size = New System.Drawing.Size(68, 13)
        Codigo_AutoLabel.TabIndex = 22
        Codigo_AutoLabel.Text = "Codigo Auto:"
        '
        'CodigoLabel
        '
        CodigoLabel.AutoSize = True
        CodigoLabel.Location = New System.Drawing.Point(23, 36)
        CodigoLabel.Name = "CodigoLabel"
        CodigoLabel.Size = New System.Drawing.Size(46, 13)
        CodigoLabel.TabIndex = 1
        CodigoLabel.Text = "Código :"
        '
        'Cod_ClienteLabel
        '
        Cod_ClienteLabel.AutoSize = True
        Cod_ClienteLabel.Location = New System.Drawing.Point(23, 62)
        Cod_ClienteLabel.Name = "Cod_ClienteLabel"
        Cod_ClienteLabel.Size = New System.Drawing.Size(70, 13)
        Cod_ClienteLabel.TabIndex = 5
        Cod_ClienteLabel.Text = "Cód. Cliente :"
        '
        'Nome_ClienteLabel
        '
        Nome_ClienteLabel.AutoSize = True
        Nome_ClienteLabel.Location = New System.Drawing.Point(23, 88)
        Nome_ClienteLabel.Name = "Nome_ClienteLabel"
        Nome_ClienteLabel.Size = New System.Drawing.Size(76, 13)
        Nome_ClienteLabel.TabIndex = 7
        Nome_ClienteLabel.Text = "Nome Cliente :"
        '
        'Data_EmissãoLabel
        '
        Data_EmissãoLabel.AutoSize = True
        Data_EmissãoLabel.Location = New System.Drawing.Point(433, 37)
        Data_EmissãoLabel.Name = "Data_EmissãoLabel"
        Data_EmissãoLabel.Size = New System.Drawing.Size(78, 13)
        Data_EmissãoLabel.TabIndex = 3
        Data_EmissãoLabel.Text = "Data Emissão :"
        '
        'PagoLabel
        '
        PagoLabel.AutoSize = True
        PagoLabel.Location = New System.Drawing.Point(443, 208)
        PagoLabel.Name = "PagoLabel"
        PagoLabel.Size = New System.Drawing.Size(38, 13)
        PagoLabel.TabIndex = 15
        PagoLabel.Text = "Pago :"
        '
        'PendenteLabel
        '
        PendenteLabel.AutoSize = True
        PendenteLabel.Location = New System.Drawing.Point(422, 234)
        PendenteLabel.Name = "PendenteLabel"
        PendenteLabel.Size = New System.Drawing.Size(59, 13)
        PendenteLabel.TabIndex = 17
        PendenteLabel.Text = "Pendente :"
        '
        'Valor_TotalLabel
        '
        Valor_TotalLabel.AutoSize = True
        Valor_TotalLabel.Location = New System.Drawing.Point(23, 208)
        Valor_TotalLabel.Name = "Valor_TotalLabel"
        Valor_TotalLabel.Size = New System.Drawing.Size(74, 13)
        Valor_TotalLabel.TabIndex = 11
        Valor_TotalLabel.Text = "Valor Recibo :"
        '
        'Valor_DividaLabel
        '
        Valor_DividaLabel.AutoSize = True
        Valor_DividaLabel.Location = New System.Drawing.Point(247, 234)
        Valor_DividaLabel.Name = "Valor_DividaLabel"
        Valor_DividaLabel.Size = New System.Drawing.Size(59, 13)
        Valor_DividaLabel.TabIndex = 13
        Valor_DividaLabel.Text = "Pendente :"
        '
        'DescricaoLabel
        '
        DescricaoLabel.AutoSize = True
        DescricaoLabel.Location = New System.Drawing.Point(23, 114)
        DescricaoLabel.Name = "DescricaoLabel"
        DescricaoLabel.Size = New System.Drawing.Size(61, 13)
        DescricaoLabel.TabIndex = 9
        DescricaoLabel.Text = "Descrição :"
        '
        'NRecLabel
        '
        NRecLabel.AutoSize = True
        NRecLabel.Location = New System.Drawing.Point(242, 130)
        NRecLabel.Name = "NRecLabel"
        NRecLabel.Size = New System.Drawing.Size(38, 13)
        NRecLabel.TabIndex = 24
        NRecLabel.Text = "NRec:"
        '
        'Data_PagoLabel
        '
        Data_PagoLabel.AutoSize = True
        Data_PagoLabel.Location = New System.Drawing.Point(24, 87)
        Data_PagoLabel.Name = "Data_PagoLabel"
        Data_PagoLabel.Size = New System.Drawing.Size(93, 13)
        Data_PagoLabel.TabIndex = 25
        Data_PagoLabel.Text = "Data Pagamento :"
        '
        'ValorLabel
        '
        ValorLabel.AutoSize = True
        ValorLabel.Location = New System.Drawing.Point(24, 112)
        ValorLabel.Name = "ValorLabel"
        ValorLabel.Size = New System.Drawing.Size(37, 13)
        ValorLabel.TabIndex = 27
        ValorLabel.Text = "Valor :"
        '
        'CodRecPagoLabel
        '
        CodRecPagoLabel.AutoSize = True
        CodRecPagoLabel.Location = New System.Drawing.Point(24, 60)
        CodRecPagoLabel.Name = "CodRecPagoLabel"
        CodRecPagoLabel.Size = New System.Drawing.Size(46, 13)
        CodRecPagoLabel.TabIndex = 29
        CodRecPagoLabel.Text = "Código :"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(257, 112)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(13, 13)
        Label1.TabIndex = 31
        Label1.Text = SimbMoeda
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(228, 208)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(13, 13)
        Label2.TabIndex = 29
        Label2.Text = SimbMoeda
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(228, 234)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(13, 13)
        Label3.TabIndex = 30
        Label3.Text = SimbMoeda
        '
        'Valor_ExtensoLabel
        '
        Valor_ExtensoLabel.AutoSize = True
        Valor_ExtensoLabel.Location = New System.Drawing.Point(22, 182)
        Valor_ExtensoLabel.Name = "Valor_ExtensoLabel"
        Valor_ExtensoLabel.Size = New System.Drawing.Size(75, 13)
        Valor_ExtensoLabel.TabIndex = 30
        Valor_ExtensoLabel.Text = "Valor Extenso:"
        '
        'Num_ChequeLabel
        '
        Num_ChequeLabel.AutoSize = True
        Num_ChequeLabel.Location = New System.Drawing.Point(24, 141)
        Num_ChequeLabel.Name = "Num_ChequeLabel"
        Num_ChequeLabel.Size = New System.Drawing.Size(72, 13)
        Num_ChequeLabel.TabIndex = 35
        Num_ChequeLabel.Text = "Num Cheque:"
        '
        'BancoLabel
        '
        BancoLabel.AutoSize = True
        BancoLabel.Location = New System.Drawing.Point(306, 141)
        BancoLabel.Name = "BancoLabel"
        BancoLabel.Size = New System.Drawing.Size(41, 13)
        BancoLabel.TabIndex = 36
        BancoLabel.Text = "Banco:"
        '
        'Num_Conta_TrfLabel
        '
        Num_Conta_TrfLabel.AutoSize = True
        Num_Conta_TrfLabel.Location = New System.Drawing.Point(24, 193)
        Num_Conta_TrfLabel.Name = "Num_Conta_TrfLabel"
        Num_Conta_TrfLabel.Size = New System.Drawing.Size(79, 13)
        Num_Conta_TrfLabel.TabIndex = 37
        Num_Conta_TrfLabel.Text = "Num Conta Trf:"
        '
        'DescontoLabel
        '
        DescontoLabel.AutoSize = True
        DescontoLabel.Location = New System.Drawing.Point(250, 208)
        DescontoLabel.Name = "DescontoLabel"
        DescontoLabel.Size = New System.Drawing.Size(56, 13)
        DescontoLabel.TabIndex = 31
        DescontoLabel.Text = "Desconto:"
        '
        'GrandTotalLabel
        '
        GrandTotalLabel.AutoSize = True
        GrandTotalLabel.Location = New System.Drawing.Point(23, 234)
        GrandTotalLabel.Name = "GrandTotalLabel"
        GrandTotalLabel.Size = New System.Drawing.Size(37, 13)
        GrandTotalLabel.TabIndex = 32
        GrandTotalLabel.Text = "Total :"
        '
        'RECIBOS_CBBindingNavigator
        '
        Me.RECIBOS_CBBindingNavigator.AddNewItem = Nothing
        Me.RECIBOS_CBBindingNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RECIBOS_CBBindingNavigator.BindingSource = Me.RECIBOS_FOR_CBBindingSource
        Me.RECIBOS_CBBindingNavigator.CountItem = Nothing
        Me.RECIBOS_CBBindingNavigator.DeleteItem = Nothing
        Me.RECIBOS_CBBindingNavigator.Dock = System.Windows.Forms.DockStyle.Left
        Me.RECIBOS_CBBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.RECIBOS_CBBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.RECIBOS_CBBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RECIBOS_FOR_CBBindingNavigatorSaveItem, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator1, Me.ToolStripButton1})
        Me.RECIBOS_CBBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.RECIBOS_CBBindingNavigator.MoveFirstItem = Nothing
        Me.RECIBOS_CBBindingNavigator.MoveLastItem = Nothing
        Me.RECIBOS_CBBindingNavigator.MoveNextItem = Nothing
        Me.RECIBOS_CBBindingNavigator.MovePreviousItem = Nothing
        Me.RECIBOS_CBBindingNavigator.Name = "RECIBOS_CBBindingNavigator"
        Me.RECIBOS_CBBindingNavigator.PositionItem = Nothing
        Me.RECIBOS_CBBindingNavigator.Size = New System.Drawing.Size(37, 499)
        Me.RECIBOS_CBBindingNavigator.TabIndex = 0
        Me.RECIBOS_CBBindingNavigator.Text = "BindingNavigator1"
        '
        'RECIBOS_FOR_CBBindingSource
        '
        Me.RECIBOS_FOR_CBBindingSource.DataMember = "RECIBOS_FOR_CB"
        Me.RECIBOS_FOR_CBBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RECIBOS_FOR_CBBindingNavigatorSaveItem
        '
        Me.RECIBOS_FOR_CBBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RECIBOS_FOR_CBBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.RECIBOS_FOR_CBBindingNavigatorSaveItem.Name = "RECIBOS_FOR_CBBindingNavigatorSaveItem"
        Me.RECIBOS_FOR_CBBindingNavigatorSaveItem.Size = New System.Drawing.Size(34, 36)
        Me.RECIBOS_FOR_CBBindingNavigatorSaveItem.Text = "Save Data"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.reload
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton5.Text = "Actualizar Tabela"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.printer1
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton6.Text = "Imprimir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(34, 6)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.cancel
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'RECIBOS_CBBindingSource
        '
        Me.RECIBOS_CBBindingSource.DataMember = "RECIBOS_CB"
        Me.RECIBOS_CBBindingSource.DataSource = Me.BrirobexDataSet
        '
        'RECIBOS_FOR_CBDataGridView
        '
        Me.RECIBOS_FOR_CBDataGridView.AllowUserToAddRows = False
        Me.RECIBOS_FOR_CBDataGridView.AllowUserToDeleteRows = False
        Me.RECIBOS_FOR_CBDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.RECIBOS_FOR_CBDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.RECIBOS_FOR_CBDataGridView.AutoGenerateColumns = False
        Me.RECIBOS_FOR_CBDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.RECIBOS_FOR_CBDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RECIBOS_FOR_CBDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Estado, Me.RecPago, Me.CodRec, Me.Nome_Fornecedor, Me.Data_Pagamento, Me.DataGridViewTextBoxColumn7, Me.Valor_Divida})
        Me.RECIBOS_FOR_CBDataGridView.DataSource = Me.RECIBOS_FOR_CBBindingSource
        Me.RECIBOS_FOR_CBDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RECIBOS_FOR_CBDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.RECIBOS_FOR_CBDataGridView.Name = "RECIBOS_FOR_CBDataGridView"
        Me.RECIBOS_FOR_CBDataGridView.ReadOnly = True
        Me.RECIBOS_FOR_CBDataGridView.RowHeadersVisible = False
        Me.RECIBOS_FOR_CBDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.RECIBOS_FOR_CBDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RECIBOS_FOR_CBDataGridView.Size = New System.Drawing.Size(654, 472)
        Me.RECIBOS_FOR_CBDataGridView.TabIndex = 1
        '
        'Estado
        '
        Me.Estado.HeaderText = "Pg"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 30
        '
        'RecPago
        '
        Me.RecPago.DataPropertyName = "Pago"
        Me.RecPago.HeaderText = "Pg"
        Me.RecPago.Name = "RecPago"
        Me.RecPago.ReadOnly = True
        Me.RecPago.Visible = False
        Me.RecPago.Width = 25
        '
        'CodRec
        '
        Me.CodRec.DataPropertyName = "Codigo"
        Me.CodRec.HeaderText = "Codigo"
        Me.CodRec.Name = "CodRec"
        Me.CodRec.ReadOnly = True
        '
        'Nome_Fornecedor
        '
        Me.Nome_Fornecedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Nome_Fornecedor.DataPropertyName = "Nome_Fornecedor"
        Me.Nome_Fornecedor.HeaderText = "Fornecedor"
        Me.Nome_Fornecedor.Name = "Nome_Fornecedor"
        Me.Nome_Fornecedor.ReadOnly = True
        '
        'Data_Pagamento
        '
        Me.Data_Pagamento.DataPropertyName = "Data_Pago"
        DataGridViewCellStyle2.Format = "d"
        Me.Data_Pagamento.DefaultCellStyle = DataGridViewCellStyle2
        Me.Data_Pagamento.HeaderText = "Pagamento"
        Me.Data_Pagamento.Name = "Data_Pagamento"
        Me.Data_Pagamento.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Valor_Total"
        DataGridViewCellStyle3.Format = "C3"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn7.HeaderText = "Valor Recibo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'Valor_Divida
        '
        Me.Valor_Divida.DataPropertyName = "Valor_Divida"
        DataGridViewCellStyle4.Format = "C3"
        Me.Valor_Divida.DefaultCellStyle = DataGridViewCellStyle4
        Me.Valor_Divida.HeaderText = "Valor Pendente"
        Me.Valor_Divida.Name = "Valor_Divida"
        Me.Valor_Divida.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DGAnosMeses)
        Me.Panel1.Controls.Add(Me.RECIBOS_FOR_CBDataGridView)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(37, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(654, 499)
        Me.Panel1.TabIndex = 2
        '
        'DGAnosMeses
        '
        Me.DGAnosMeses.AllowUserToAddRows = False
        Me.DGAnosMeses.AllowUserToDeleteRows = False
        Me.DGAnosMeses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGAnosMeses.Location = New System.Drawing.Point(560, 402)
        Me.DGAnosMeses.Name = "DGAnosMeses"
        Me.DGAnosMeses.ReadOnly = True
        Me.DGAnosMeses.Size = New System.Drawing.Size(62, 48)
        Me.DGAnosMeses.TabIndex = 3
        Me.DGAnosMeses.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripTextBox1, Me.cboMeses, Me.cboAnos})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 472)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(654, 27)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoReciboToolStripMenuItem, Me.NomeClienteToolStripMenuItem, Me.CódigoClienteToolStripMenuItem})
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.find1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(81, 23)
        Me.ToolStripMenuItem1.Text = "Pesquisa"
        '
        'CódigoReciboToolStripMenuItem
        '
        Me.CódigoReciboToolStripMenuItem.Checked = True
        Me.CódigoReciboToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CódigoReciboToolStripMenuItem.Name = "CódigoReciboToolStripMenuItem"
        Me.CódigoReciboToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CódigoReciboToolStripMenuItem.Text = "Código Recibo"
        '
        'NomeClienteToolStripMenuItem
        '
        Me.NomeClienteToolStripMenuItem.Name = "NomeClienteToolStripMenuItem"
        Me.NomeClienteToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.NomeClienteToolStripMenuItem.Text = "Nome Cliente"
        '
        'CódigoClienteToolStripMenuItem
        '
        Me.CódigoClienteToolStripMenuItem.Name = "CódigoClienteToolStripMenuItem"
        Me.CódigoClienteToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CódigoClienteToolStripMenuItem.Text = "Código Cliente"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox1.MaxLength = 100
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(345, 23)
        '
        'cboMeses
        '
        Me.cboMeses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMeses.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMeses.Items.AddRange(New Object() {"+", "Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
        Me.cboMeses.Name = "cboMeses"
        Me.cboMeses.Size = New System.Drawing.Size(110, 23)
        '
        'cboAnos
        '
        Me.cboAnos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAnos.Name = "cboAnos"
        Me.cboAnos.Size = New System.Drawing.Size(80, 23)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(GrandTotalLabel)
        Me.Panel2.Controls.Add(Me.GrandTotalTextBox)
        Me.Panel2.Controls.Add(DescontoLabel)
        Me.Panel2.Controls.Add(Me.DescontoTextBox)
        Me.Panel2.Controls.Add(Valor_ExtensoLabel)
        Me.Panel2.Controls.Add(Me.Valor_ExtensoTextBox)
        Me.Panel2.Controls.Add(Label3)
        Me.Panel2.Controls.Add(Label2)
        Me.Panel2.Controls.Add(Me.DescricaoTextBox)
        Me.Panel2.Controls.Add(Me.Recibo_CPNumericUpDown)
        Me.Panel2.Controls.Add(Me.PendenteRadioButton)
        Me.Panel2.Controls.Add(Me.PagoRadioButton)
        Me.Panel2.Controls.Add(NRecLabel)
        Me.Panel2.Controls.Add(Me.NRecTextBox)
        Me.Panel2.Controls.Add(DescricaoLabel)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Codigo_AutoLabel)
        Me.Panel2.Controls.Add(Me.Codigo_AutoTextBox)
        Me.Panel2.Controls.Add(CodigoLabel)
        Me.Panel2.Controls.Add(Me.CodigoTextBox)
        Me.Panel2.Controls.Add(Cod_ClienteLabel)
        Me.Panel2.Controls.Add(Me.Cod_ClienteTextBox)
        Me.Panel2.Controls.Add(Nome_ClienteLabel)
        Me.Panel2.Controls.Add(Me.Nome_ClienteTextBox)
        Me.Panel2.Controls.Add(Me.Data_PagoDateTimePicker)
        Me.Panel2.Controls.Add(Data_EmissãoLabel)
        Me.Panel2.Controls.Add(Me.Data_EmissãoDateTimePicker)
        Me.Panel2.Controls.Add(PagoLabel)
        Me.Panel2.Controls.Add(PendenteLabel)
        Me.Panel2.Controls.Add(Valor_TotalLabel)
        Me.Panel2.Controls.Add(Me.Valor_TotalTextBox)
        Me.Panel2.Controls.Add(Valor_DividaLabel)
        Me.Panel2.Controls.Add(Me.Valor_DividaTextBox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(37, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(654, 499)
        Me.Panel2.TabIndex = 3
        '
        'GrandTotalTextBox
        '
        Me.GrandTotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "GrandTotal", True))
        Me.GrandTotalTextBox.Location = New System.Drawing.Point(103, 231)
        Me.GrandTotalTextBox.Name = "GrandTotalTextBox"
        Me.GrandTotalTextBox.ReadOnly = True
        Me.GrandTotalTextBox.Size = New System.Drawing.Size(123, 20)
        Me.GrandTotalTextBox.TabIndex = 33
        Me.GrandTotalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DescontoTextBox
        '
        Me.DescontoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Desconto", True))
        Me.DescontoTextBox.Location = New System.Drawing.Point(312, 205)
        Me.DescontoTextBox.Name = "DescontoTextBox"
        Me.DescontoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DescontoTextBox.TabIndex = 32
        Me.DescontoTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Valor_ExtensoTextBox
        '
        Me.Valor_ExtensoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Valor_Extenso", True))
        Me.Valor_ExtensoTextBox.Location = New System.Drawing.Point(103, 179)
        Me.Valor_ExtensoTextBox.Name = "Valor_ExtensoTextBox"
        Me.Valor_ExtensoTextBox.ReadOnly = True
        Me.Valor_ExtensoTextBox.Size = New System.Drawing.Size(501, 20)
        Me.Valor_ExtensoTextBox.TabIndex = 31
        '
        'DescricaoTextBox
        '
        Me.DescricaoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Descricao", True))
        Me.DescricaoTextBox.Location = New System.Drawing.Point(103, 111)
        Me.DescricaoTextBox.Multiline = True
        Me.DescricaoTextBox.Name = "DescricaoTextBox"
        Me.DescricaoTextBox.ReadOnly = True
        Me.DescricaoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescricaoTextBox.Size = New System.Drawing.Size(501, 62)
        Me.DescricaoTextBox.TabIndex = 10
        '
        'Recibo_CPNumericUpDown
        '
        Me.Recibo_CPNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ABRVDOCSBindingSource, "Recibo_For_CP", True))
        Me.Recibo_CPNumericUpDown.Location = New System.Drawing.Point(545, 130)
        Me.Recibo_CPNumericUpDown.Name = "Recibo_CPNumericUpDown"
        Me.Recibo_CPNumericUpDown.Size = New System.Drawing.Size(33, 20)
        Me.Recibo_CPNumericUpDown.TabIndex = 28
        '
        'ABRVDOCSBindingSource
        '
        Me.ABRVDOCSBindingSource.DataMember = "ABRVDOCS"
        Me.ABRVDOCSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'PendenteRadioButton
        '
        Me.PendenteRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_CBBindingSource, "Pendente", True))
        Me.PendenteRadioButton.Location = New System.Drawing.Point(487, 229)
        Me.PendenteRadioButton.Name = "PendenteRadioButton"
        Me.PendenteRadioButton.Size = New System.Drawing.Size(15, 24)
        Me.PendenteRadioButton.TabIndex = 27
        '
        'PagoRadioButton
        '
        Me.PagoRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_CBBindingSource, "Pago", True))
        Me.PagoRadioButton.Location = New System.Drawing.Point(487, 203)
        Me.PagoRadioButton.Name = "PagoRadioButton"
        Me.PagoRadioButton.Size = New System.Drawing.Size(19, 24)
        Me.PagoRadioButton.TabIndex = 26
        '
        'NRecTextBox
        '
        Me.NRecTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "NRec", True))
        Me.NRecTextBox.Location = New System.Drawing.Point(302, 127)
        Me.NRecTextBox.Name = "NRecTextBox"
        Me.NRecTextBox.Size = New System.Drawing.Size(41, 20)
        Me.NRecTextBox.TabIndex = 25
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RECIBOS_FOR_LNDataGridView)
        Me.GroupBox1.Controls.Add(DataChequeLabel)
        Me.GroupBox1.Controls.Add(Me.DataChequeDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.ENCCONTASRadioButton)
        Me.GroupBox1.Controls.Add(Me.DebitoRadioButton)
        Me.GroupBox1.Controls.Add(Num_Conta_TrfLabel)
        Me.GroupBox1.Controls.Add(Me.Num_Conta_TrfTextBox)
        Me.GroupBox1.Controls.Add(BancoLabel)
        Me.GroupBox1.Controls.Add(Me.BancoTextBox)
        Me.GroupBox1.Controls.Add(Num_ChequeLabel)
        Me.GroupBox1.Controls.Add(Me.Num_ChequeTextBox)
        Me.GroupBox1.Controls.Add(Me.LetrasRadioButton)
        Me.GroupBox1.Controls.Add(Me.TransferenciaRadioButton)
        Me.GroupBox1.Controls.Add(Me.NumerarioRadioButton)
        Me.GroupBox1.Controls.Add(Me.ChequeRadioButton)
        Me.GroupBox1.Controls.Add(Me.CodRecPagoTextBox)
        Me.GroupBox1.Controls.Add(Label1)
        Me.GroupBox1.Controls.Add(Me.Codigo_AutoTextBox1)
        Me.GroupBox1.Controls.Add(Me.CodigoTextBox1)
        Me.GroupBox1.Controls.Add(Data_PagoLabel)
        Me.GroupBox1.Controls.Add(Me.Data_PagoDateTimePicker1)
        Me.GroupBox1.Controls.Add(ValorLabel)
        Me.GroupBox1.Controls.Add(Me.ValorTextBox)
        Me.GroupBox1.Controls.Add(CodRecPagoLabel)
        Me.GroupBox1.Controls.Add(Me.ToolStrip1)
        Me.GroupBox1.Controls.Add(Me.ExtensoTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 231)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pagamentos por conta"
        '
        'RECIBOS_FOR_LNDataGridView
        '
        Me.RECIBOS_FOR_LNDataGridView.AllowUserToAddRows = False
        Me.RECIBOS_FOR_LNDataGridView.AllowUserToDeleteRows = False
        Me.RECIBOS_FOR_LNDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Beige
        Me.RECIBOS_FOR_LNDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.RECIBOS_FOR_LNDataGridView.AutoGenerateColumns = False
        Me.RECIBOS_FOR_LNDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.RECIBOS_FOR_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RECIBOS_FOR_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodRecPago, Me.Data_Pago, Me.Valor})
        Me.RECIBOS_FOR_LNDataGridView.DataSource = Me.RECIBOS_FOR_LNBindingSource
        Me.RECIBOS_FOR_LNDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RECIBOS_FOR_LNDataGridView.Location = New System.Drawing.Point(3, 41)
        Me.RECIBOS_FOR_LNDataGridView.MultiSelect = False
        Me.RECIBOS_FOR_LNDataGridView.Name = "RECIBOS_FOR_LNDataGridView"
        Me.RECIBOS_FOR_LNDataGridView.ReadOnly = True
        Me.RECIBOS_FOR_LNDataGridView.RowHeadersVisible = False
        Me.RECIBOS_FOR_LNDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.RECIBOS_FOR_LNDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RECIBOS_FOR_LNDataGridView.Size = New System.Drawing.Size(611, 187)
        Me.RECIBOS_FOR_LNDataGridView.TabIndex = 21
        '
        'RECIBOS_FOR_LNBindingSource
        '
        Me.RECIBOS_FOR_LNBindingSource.DataMember = "FK__RECIBOS_L__Codig__68"
        Me.RECIBOS_FOR_LNBindingSource.DataSource = Me.RECIBOS_FOR_CBBindingSource
        '
        'ENCCONTASRadioButton
        '
        Me.ENCCONTASRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_LNBindingSource, "ENCCONTAS", True))
        Me.ENCCONTASRadioButton.Location = New System.Drawing.Point(413, 52)
        Me.ENCCONTASRadioButton.Name = "ENCCONTASRadioButton"
        Me.ENCCONTASRadioButton.Size = New System.Drawing.Size(140, 24)
        Me.ENCCONTASRadioButton.TabIndex = 32
        Me.ENCCONTASRadioButton.TabStop = True
        Me.ENCCONTASRadioButton.Text = "Encontro de Contas"
        Me.ENCCONTASRadioButton.UseVisualStyleBackColor = True
        '
        'DebitoRadioButton
        '
        Me.DebitoRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_LNBindingSource, "Debito", True))
        Me.DebitoRadioButton.Location = New System.Drawing.Point(301, 52)
        Me.DebitoRadioButton.Name = "DebitoRadioButton"
        Me.DebitoRadioButton.Size = New System.Drawing.Size(104, 24)
        Me.DebitoRadioButton.TabIndex = 32
        Me.DebitoRadioButton.TabStop = True
        Me.DebitoRadioButton.Text = "Débito em Conta"
        Me.DebitoRadioButton.UseVisualStyleBackColor = True
        '
        'Num_Conta_TrfTextBox
        '
        Me.Num_Conta_TrfTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_LNBindingSource, "Num_Conta_Trf", True))
        Me.Num_Conta_TrfTextBox.Location = New System.Drawing.Point(123, 190)
        Me.Num_Conta_TrfTextBox.Name = "Num_Conta_TrfTextBox"
        Me.Num_Conta_TrfTextBox.Size = New System.Drawing.Size(440, 20)
        Me.Num_Conta_TrfTextBox.TabIndex = 38
        '
        'BancoTextBox
        '
        Me.BancoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_LNBindingSource, "Banco", True))
        Me.BancoTextBox.Location = New System.Drawing.Point(353, 138)
        Me.BancoTextBox.Name = "BancoTextBox"
        Me.BancoTextBox.Size = New System.Drawing.Size(210, 20)
        Me.BancoTextBox.TabIndex = 37
        '
        'Num_ChequeTextBox
        '
        Me.Num_ChequeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_LNBindingSource, "Num_Cheque", True))
        Me.Num_ChequeTextBox.Location = New System.Drawing.Point(123, 138)
        Me.Num_ChequeTextBox.Name = "Num_ChequeTextBox"
        Me.Num_ChequeTextBox.Size = New System.Drawing.Size(177, 20)
        Me.Num_ChequeTextBox.TabIndex = 36
        '
        'LetrasRadioButton
        '
        Me.LetrasRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_LNBindingSource, "Letras", True))
        Me.LetrasRadioButton.Location = New System.Drawing.Point(413, 106)
        Me.LetrasRadioButton.Name = "LetrasRadioButton"
        Me.LetrasRadioButton.Size = New System.Drawing.Size(104, 24)
        Me.LetrasRadioButton.TabIndex = 35
        Me.LetrasRadioButton.TabStop = True
        Me.LetrasRadioButton.Text = "Letras"
        Me.LetrasRadioButton.UseVisualStyleBackColor = True
        '
        'TransferenciaRadioButton
        '
        Me.TransferenciaRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_LNBindingSource, "Transferencia", True))
        Me.TransferenciaRadioButton.Location = New System.Drawing.Point(413, 79)
        Me.TransferenciaRadioButton.Name = "TransferenciaRadioButton"
        Me.TransferenciaRadioButton.Size = New System.Drawing.Size(145, 24)
        Me.TransferenciaRadioButton.TabIndex = 34
        Me.TransferenciaRadioButton.TabStop = True
        Me.TransferenciaRadioButton.Text = "Transferencia Bancária"
        Me.TransferenciaRadioButton.UseVisualStyleBackColor = True
        '
        'NumerarioRadioButton
        '
        Me.NumerarioRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_LNBindingSource, "Numerario", True))
        Me.NumerarioRadioButton.Location = New System.Drawing.Point(301, 106)
        Me.NumerarioRadioButton.Name = "NumerarioRadioButton"
        Me.NumerarioRadioButton.Size = New System.Drawing.Size(104, 24)
        Me.NumerarioRadioButton.TabIndex = 33
        Me.NumerarioRadioButton.TabStop = True
        Me.NumerarioRadioButton.Text = "Numerário"
        Me.NumerarioRadioButton.UseVisualStyleBackColor = True
        '
        'ChequeRadioButton
        '
        Me.ChequeRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RECIBOS_FOR_LNBindingSource, "Cheque", True))
        Me.ChequeRadioButton.Location = New System.Drawing.Point(301, 79)
        Me.ChequeRadioButton.Name = "ChequeRadioButton"
        Me.ChequeRadioButton.Size = New System.Drawing.Size(104, 24)
        Me.ChequeRadioButton.TabIndex = 32
        Me.ChequeRadioButton.TabStop = True
        Me.ChequeRadioButton.Text = "Cheque"
        Me.ChequeRadioButton.UseVisualStyleBackColor = True
        '
        'CodRecPagoTextBox
        '
        Me.CodRecPagoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_LNBindingSource, "CodRecPago", True))
        Me.CodRecPagoTextBox.Location = New System.Drawing.Point(123, 57)
        Me.CodRecPagoTextBox.Name = "CodRecPagoTextBox"
        Me.CodRecPagoTextBox.ReadOnly = True
        Me.CodRecPagoTextBox.Size = New System.Drawing.Size(132, 20)
        Me.CodRecPagoTextBox.TabIndex = 30
        '
        'Codigo_AutoTextBox1
        '
        Me.Codigo_AutoTextBox1.Location = New System.Drawing.Point(123, 57)
        Me.Codigo_AutoTextBox1.Name = "Codigo_AutoTextBox1"
        Me.Codigo_AutoTextBox1.Size = New System.Drawing.Size(43, 20)
        Me.Codigo_AutoTextBox1.TabIndex = 22
        '
        'CodigoTextBox1
        '
        Me.CodigoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_LNBindingSource, "Codigo", True))
        Me.CodigoTextBox1.Location = New System.Drawing.Point(187, 57)
        Me.CodigoTextBox1.Name = "CodigoTextBox1"
        Me.CodigoTextBox1.Size = New System.Drawing.Size(43, 20)
        Me.CodigoTextBox1.TabIndex = 24
        '
        'Data_PagoDateTimePicker1
        '
        Me.Data_PagoDateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.RECIBOS_FOR_LNBindingSource, "Data_Pago", True))
        Me.Data_PagoDateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Data_PagoDateTimePicker1.Location = New System.Drawing.Point(123, 83)
        Me.Data_PagoDateTimePicker1.Name = "Data_PagoDateTimePicker1"
        Me.Data_PagoDateTimePicker1.Size = New System.Drawing.Size(132, 20)
        Me.Data_PagoDateTimePicker1.TabIndex = 26
        '
        'ValorTextBox
        '
        Me.ValorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_LNBindingSource, "Valor", True))
        Me.ValorTextBox.Location = New System.Drawing.Point(123, 109)
        Me.ValorTextBox.Name = "ValorTextBox"
        Me.ValorTextBox.Size = New System.Drawing.Size(132, 20)
        Me.ValorTextBox.TabIndex = 28
        Me.ValorTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton8, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton7})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(611, 25)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.add
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Adicionar"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.delete
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "Apagar"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Enabled = False
        Me.ToolStripButton3.Image = My.Resources.Resources.save
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Gravar"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Enabled = False
        Me.ToolStripButton4.Image = My.Resources.Resources.cancel
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Cancelar"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.printer2
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "Imprimir"
        '
        'ExtensoTextBox
        '
        Me.ExtensoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_LNBindingSource, "Extenso", True))
        Me.ExtensoTextBox.Location = New System.Drawing.Point(194, 57)
        Me.ExtensoTextBox.Name = "ExtensoTextBox"
        Me.ExtensoTextBox.ReadOnly = True
        Me.ExtensoTextBox.Size = New System.Drawing.Size(48, 20)
        Me.ExtensoTextBox.TabIndex = 39
        '
        'Codigo_AutoTextBox
        '
        Me.Codigo_AutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Codigo_Auto", True))
        Me.Codigo_AutoTextBox.Location = New System.Drawing.Point(184, 127)
        Me.Codigo_AutoTextBox.Name = "Codigo_AutoTextBox"
        Me.Codigo_AutoTextBox.ReadOnly = True
        Me.Codigo_AutoTextBox.Size = New System.Drawing.Size(42, 20)
        Me.Codigo_AutoTextBox.TabIndex = 23
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Codigo", True))
        Me.CodigoTextBox.Location = New System.Drawing.Point(103, 33)
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.ReadOnly = True
        Me.CodigoTextBox.Size = New System.Drawing.Size(131, 20)
        Me.CodigoTextBox.TabIndex = 2
        '
        'Cod_ClienteTextBox
        '
        Me.Cod_ClienteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Cod_Fornecedor", True))
        Me.Cod_ClienteTextBox.Location = New System.Drawing.Point(103, 59)
        Me.Cod_ClienteTextBox.Name = "Cod_ClienteTextBox"
        Me.Cod_ClienteTextBox.ReadOnly = True
        Me.Cod_ClienteTextBox.Size = New System.Drawing.Size(131, 20)
        Me.Cod_ClienteTextBox.TabIndex = 6
        '
        'Nome_ClienteTextBox
        '
        Me.Nome_ClienteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Nome_Fornecedor", True))
        Me.Nome_ClienteTextBox.Location = New System.Drawing.Point(103, 85)
        Me.Nome_ClienteTextBox.Name = "Nome_ClienteTextBox"
        Me.Nome_ClienteTextBox.ReadOnly = True
        Me.Nome_ClienteTextBox.Size = New System.Drawing.Size(501, 20)
        Me.Nome_ClienteTextBox.TabIndex = 8
        '
        'Data_PagoDateTimePicker
        '
        Me.Data_PagoDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.RECIBOS_FOR_CBBindingSource, "Data_Pago", True))
        Me.Data_PagoDateTimePicker.Enabled = False
        Me.Data_PagoDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Data_PagoDateTimePicker.Location = New System.Drawing.Point(518, 230)
        Me.Data_PagoDateTimePicker.Name = "Data_PagoDateTimePicker"
        Me.Data_PagoDateTimePicker.Size = New System.Drawing.Size(87, 20)
        Me.Data_PagoDateTimePicker.TabIndex = 19
        '
        'Data_EmissãoDateTimePicker
        '
        Me.Data_EmissãoDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.RECIBOS_FOR_CBBindingSource, "Data_Emissao", True))
        Me.Data_EmissãoDateTimePicker.Enabled = False
        Me.Data_EmissãoDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Data_EmissãoDateTimePicker.Location = New System.Drawing.Point(517, 33)
        Me.Data_EmissãoDateTimePicker.Name = "Data_EmissãoDateTimePicker"
        Me.Data_EmissãoDateTimePicker.Size = New System.Drawing.Size(87, 20)
        Me.Data_EmissãoDateTimePicker.TabIndex = 4
        '
        'Valor_TotalTextBox
        '
        Me.Valor_TotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Valor_Total", True))
        Me.Valor_TotalTextBox.Location = New System.Drawing.Point(103, 205)
        Me.Valor_TotalTextBox.Name = "Valor_TotalTextBox"
        Me.Valor_TotalTextBox.ReadOnly = True
        Me.Valor_TotalTextBox.Size = New System.Drawing.Size(123, 20)
        Me.Valor_TotalTextBox.TabIndex = 12
        Me.Valor_TotalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Valor_DividaTextBox
        '
        Me.Valor_DividaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RECIBOS_FOR_CBBindingSource, "Valor_Divida", True))
        Me.Valor_DividaTextBox.Location = New System.Drawing.Point(312, 231)
        Me.Valor_DividaTextBox.Name = "Valor_DividaTextBox"
        Me.Valor_DividaTextBox.ReadOnly = True
        Me.Valor_DividaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Valor_DividaTextBox.TabIndex = 14
        Me.Valor_DividaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RECIBOS_LNBindingSource
        '
        Me.RECIBOS_LNBindingSource.DataMember = "FK__RECIBOS_L__Codig__68336F3E"
        Me.RECIBOS_LNBindingSource.DataSource = Me.RECIBOS_CBBindingSource
        '
        'RECIBOS_CBTableAdapter
        '
        Me.RECIBOS_CBTableAdapter.ClearBeforeFill = True
        '
        'RECIBOS_LNTableAdapter
        '
        Me.RECIBOS_LNTableAdapter.ClearBeforeFill = True
        '
        'ABRVDOCSTableAdapter
        '
        Me.ABRVDOCSTableAdapter.ClearBeforeFill = True
        '
        'RECIBOS_FOR_CBTableAdapter
        '
        Me.RECIBOS_FOR_CBTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.ABRVDOCSTableAdapter = Me.ABRVDOCSTableAdapter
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
        Me.TableAdapterManager.LINHA_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_LNTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_LNTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_CBTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_LNTableAdapter = Nothing
        Me.TableAdapterManager.MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.MODO_CALCULOTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.OBRASTableAdapter = Nothing
        Me.TableAdapterManager.ON_USERS2TableAdapter = Nothing
        Me.TableAdapterManager.OptimizacoesTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAISESTableAdapter = Nothing
        Me.TableAdapterManager.PERFIL_VD_DOCUMENTOTableAdapter = Nothing
        Me.TableAdapterManager.PieceTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOS_FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_CBTableAdapter = Me.RECIBOS_CBTableAdapter
        Me.TableAdapterManager.RECIBOS_FOR_CBTableAdapter = Me.RECIBOS_FOR_CBTableAdapter
        Me.TableAdapterManager.RECIBOS_FOR_LNTableAdapter = Me.RECIBOS_FOR_LNTableAdapter
        Me.TableAdapterManager.RECIBOS_LNTableAdapter = Me.RECIBOS_LNTableAdapter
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
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Nothing
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        '
        'RECIBOS_FOR_LNTableAdapter
        '
        Me.RECIBOS_FOR_LNTableAdapter.ClearBeforeFill = True
        '
        'DataChequeLabel
        '
        DataChequeLabel.AutoSize = True
        DataChequeLabel.Location = New System.Drawing.Point(24, 170)
        DataChequeLabel.Name = "DataChequeLabel"
        DataChequeLabel.Size = New System.Drawing.Size(36, 13)
        DataChequeLabel.TabIndex = 39
        DataChequeLabel.Text = "Data :"
        '
        'DataChequeDateTimePicker
        '
        Me.DataChequeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.RECIBOS_FOR_LNBindingSource, "DataCheque", True))
        Me.DataChequeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataChequeDateTimePicker.Location = New System.Drawing.Point(123, 164)
        Me.DataChequeDateTimePicker.Name = "DataChequeDateTimePicker"
        Me.DataChequeDateTimePicker.Size = New System.Drawing.Size(93, 20)
        Me.DataChequeDateTimePicker.TabIndex = 40
        '
        'CodRecPago
        '
        Me.CodRecPago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CodRecPago.DataPropertyName = "CodRecPago"
        Me.CodRecPago.HeaderText = "Código"
        Me.CodRecPago.Name = "CodRecPago"
        Me.CodRecPago.ReadOnly = True
        '
        'Data_Pago
        '
        Me.Data_Pago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Pago.DataPropertyName = "Data_Pago"
        Me.Data_Pago.HeaderText = "Data Pagamento"
        Me.Data_Pago.Name = "Data_Pago"
        Me.Data_Pago.ReadOnly = True
        '
        'Valor
        '
        Me.Valor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Valor.DataPropertyName = "Valor"
        Me.Valor.HeaderText = "Valor"
        Me.Valor.Name = "Valor"
        Me.Valor.ReadOnly = True
        '
        'Recibos_For
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(691, 499)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.RECIBOS_CBBindingNavigator)
        Me.DoubleBuffered = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Recibos_For"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recibos"
        CType(Me.RECIBOS_CBBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RECIBOS_CBBindingNavigator.ResumeLayout(False)
        Me.RECIBOS_CBBindingNavigator.PerformLayout()
        CType(Me.RECIBOS_FOR_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RECIBOS_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RECIBOS_FOR_CBDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DGAnosMeses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Recibo_CPNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ABRVDOCSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.RECIBOS_FOR_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RECIBOS_FOR_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.RECIBOS_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataSet As Brirobex.BrirobexDataset
    Friend WithEvents RECIBOS_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RECIBOS_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.RECIBOS_CBTableAdapter
    Friend WithEvents RECIBOS_CBBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents RECIBOS_FOR_CBBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents RECIBOS_FOR_CBDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoReciboToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomeClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Codigo_AutoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodigoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cod_ClienteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Nome_ClienteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Data_PagoDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Data_EmissãoDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Valor_TotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Valor_DividaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RECIBOS_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RECIBOS_LNTableAdapter As Brirobex.BrirobexDatasetTableAdapters.RECIBOS_LNTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RECIBOS_FOR_LNDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DescricaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NRecTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Codigo_AutoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CodigoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Data_PagoDateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ValorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodRecPagoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PendenteRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PagoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ABRVDOCSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ABRVDOCSTableAdapter As Brirobex.BrirobexDatasetTableAdapters.ABRVDOCSTableAdapter
    Friend WithEvents Recibo_CPNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Valor_ExtensoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cboMeses As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cboAnos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DGAnosMeses As System.Windows.Forms.DataGridView
    Friend WithEvents RECIBOS_FOR_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RECIBOS_FOR_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.RECIBOS_FOR_CBTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents RECIBOS_FOR_LNTableAdapter As Brirobex.BrirobexDatasetTableAdapters.RECIBOS_FOR_LNTableAdapter
    Friend WithEvents RECIBOS_FOR_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Num_Conta_TrfTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BancoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Num_ChequeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LetrasRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TransferenciaRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents NumerarioRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ChequeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ExtensoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescontoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ENCCONTASRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DebitoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GrandTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents RecPago As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodRec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nome_Fornecedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data_Pagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valor_Divida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CodRecPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data_Pago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataChequeDateTimePicker As System.Windows.Forms.DateTimePicker
End Class
