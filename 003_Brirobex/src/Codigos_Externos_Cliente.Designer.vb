Partial Class Codigos_Externos_Cliente
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado o uso do Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Cod_ClienteLabel As System.Windows.Forms.Label
        Dim Cod_ExternoLabel As System.Windows.Forms.Label
        Dim QuantLabel As System.Windows.Forms.Label
        Dim Cod_ProdLabel As System.Windows.Forms.Label
        Dim Med_XLabel As System.Windows.Forms.Label
        Dim Med_YLabel As System.Windows.Forms.Label
        Dim Cod_WorkLabel As System.Windows.Forms.Label
        Dim QuantLabel1 As System.Windows.Forms.Label
        Dim NAltLabel As System.Windows.Forms.Label
        Dim NLargLabel As System.Windows.Forms.Label
        Dim TipoLabel As System.Windows.Forms.Label
        Dim CX1Label As System.Windows.Forms.Label
        Dim Cod_Prod_2Label As System.Windows.Forms.Label
        Dim CX2Label As System.Windows.Forms.Label
        Dim Cod_Prod_3Label As System.Windows.Forms.Label
        Dim NVidroLabel As System.Windows.Forms.Label
        Dim Desconto_1Label As System.Windows.Forms.Label
        Dim MdCalcLabel As System.Windows.Forms.Label
        Dim Desconto_3Label As System.Windows.Forms.Label
        Dim LblNotas As System.Windows.Forms.Label
        Dim VMed_XLabel As System.Windows.Forms.Label
        Dim VMed_YLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.btnApagaCodExterno = New System.Windows.Forms.ToolStripButton()
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.btnCancel = New System.Windows.Forms.ToolStripButton()
        Me.Cod_AutoTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cod_ClienteTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cod_ExternoTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.QuantTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Med_XTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Med_YTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dgvCodigos = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.CodExternoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodProdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedXDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedYDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Preco_Manual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHasDxf = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LastInvoice = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.LastInvoiceQuantity = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.LastInvoiceUnitValue = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.LastInvoicesQuantity = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.LastInvoicesValue = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvComposicoes = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.CodWorkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NAltDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NLargDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cod_Auto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NVidroNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Cod_WorkComboBox = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnAdicionarComposto = New System.Windows.Forms.ToolStripButton()
        Me.btnApagarComposto = New System.Windows.Forms.ToolStripButton()
        Me.btnGravarComposto = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelarComposto = New System.Windows.Forms.ToolStripButton()
        Me.NLargNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.NAltNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Cod_AutoTextBox1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Codigo_CBTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.QuantTextBox1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Cod_ProdComboBox = New System.Windows.Forms.ComboBox()
        Me.TipoComboBox = New System.Windows.Forms.ComboBox()
        Me.CX1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Cod_Prod_2ComboBox = New System.Windows.Forms.ComboBox()
        Me.CX2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Cod_Prod_3ComboBox = New System.Windows.Forms.ComboBox()
        Me.ChkPrecoManual = New System.Windows.Forms.CheckBox()
        Me.GrpPrecoManual = New System.Windows.Forms.GroupBox()
        Me.Desconto_3TextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Desconto_2TextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Desconto_1TextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MdCalcComboBox = New System.Windows.Forms.ComboBox()
        Me.MODO_CALCULOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AgravamentosCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtPrecoManual = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.txtFind = New System.Windows.Forms.ToolStripTextBox()
        Me.BtnOperations = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnPriceAdjustmentByGlassType = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnReportsPrice = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BtnDxf = New System.Windows.Forms.Button()
        Me.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter()
        Me.MODO_CALCULOTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.MODO_CALCULOTableAdapter()
        Me.GrpVirtual = New System.Windows.Forms.GroupBox()
        Me.VMed_XTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.VMed_YTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Cod_ClienteLabel = New System.Windows.Forms.Label()
        Cod_ExternoLabel = New System.Windows.Forms.Label()
        QuantLabel = New System.Windows.Forms.Label()
        Cod_ProdLabel = New System.Windows.Forms.Label()
        Med_XLabel = New System.Windows.Forms.Label()
        Med_YLabel = New System.Windows.Forms.Label()
        Cod_WorkLabel = New System.Windows.Forms.Label()
        QuantLabel1 = New System.Windows.Forms.Label()
        NAltLabel = New System.Windows.Forms.Label()
        NLargLabel = New System.Windows.Forms.Label()
        TipoLabel = New System.Windows.Forms.Label()
        CX1Label = New System.Windows.Forms.Label()
        Cod_Prod_2Label = New System.Windows.Forms.Label()
        CX2Label = New System.Windows.Forms.Label()
        Cod_Prod_3Label = New System.Windows.Forms.Label()
        NVidroLabel = New System.Windows.Forms.Label()
        Desconto_1Label = New System.Windows.Forms.Label()
        MdCalcLabel = New System.Windows.Forms.Label()
        Desconto_3Label = New System.Windows.Forms.Label()
        LblNotas = New System.Windows.Forms.Label()
        VMed_XLabel = New System.Windows.Forms.Label()
        VMed_YLabel = New System.Windows.Forms.Label()
        CType(Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.SuspendLayout()
        CType(Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCodigos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dgvComposicoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NVidroNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.NLargNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAltNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPrecoManual.SuspendLayout()
        CType(Me.MODO_CALCULOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GrpVirtual.SuspendLayout()
        Me.SuspendLayout()
        'Cod_ClienteLabel
        Cod_ClienteLabel.AutoSize = True
        Cod_ClienteLabel.Location = New System.Drawing.Point(58, 17)
        Cod_ClienteLabel.Name = "Cod_ClienteLabel"
        Cod_ClienteLabel.Size = New System.Drawing.Size(64, 13)
        Cod_ClienteLabel.TabIndex = 4
        Cod_ClienteLabel.Text = "Cod Cliente:"
        'Cod_ExternoLabel
        Cod_ExternoLabel.AutoSize = True
        Cod_ExternoLabel.Location = New System.Drawing.Point(58, 43)
        Cod_ExternoLabel.Name = "Cod_ExternoLabel"
        Cod_ExternoLabel.Size = New System.Drawing.Size(68, 13)
        Cod_ExternoLabel.TabIndex = 8
        Cod_ExternoLabel.Text = "Cod Externo:"
        'QuantLabel
        QuantLabel.AutoSize = True
        QuantLabel.Location = New System.Drawing.Point(58, 69)
        QuantLabel.Name = "QuantLabel"
        QuantLabel.Size = New System.Drawing.Size(39, 13)
        QuantLabel.TabIndex = 10
        QuantLabel.Text = "Quant:"
        'Cod_ProdLabel
        Cod_ProdLabel.AutoSize = True
        Cod_ProdLabel.Location = New System.Drawing.Point(58, 148)
        Cod_ProdLabel.Name = "Cod_ProdLabel"
        Cod_ProdLabel.Size = New System.Drawing.Size(54, 13)
        Cod_ProdLabel.TabIndex = 12
        Cod_ProdLabel.Text = "Cod Prod:"
        'Med_XLabel
        Med_XLabel.AutoSize = True
        Med_XLabel.Location = New System.Drawing.Point(58, 95)
        Med_XLabel.Name = "Med_XLabel"
        Med_XLabel.Size = New System.Drawing.Size(49, 13)
        Med_XLabel.TabIndex = 14
        Med_XLabel.Text = "Largura :"
        'Med_YLabel
        Med_YLabel.AutoSize = True
        Med_YLabel.Location = New System.Drawing.Point(245, 96)
        Med_YLabel.Name = "Med_YLabel"
        Med_YLabel.Size = New System.Drawing.Size(40, 13)
        Med_YLabel.TabIndex = 16
        Med_YLabel.Text = "Altura :"
        'Cod_WorkLabel
        Cod_WorkLabel.AutoSize = True
        Cod_WorkLabel.BackColor = System.Drawing.Color.Transparent
        Cod_WorkLabel.Location = New System.Drawing.Point(18, 51)
        Cod_WorkLabel.Name = "Cod_WorkLabel"
        Cod_WorkLabel.Size = New System.Drawing.Size(58, 13)
        Cod_WorkLabel.TabIndex = 24
        Cod_WorkLabel.Text = "Cod Work:"
        'QuantLabel1
        QuantLabel1.AutoSize = True
        QuantLabel1.BackColor = System.Drawing.Color.Transparent
        QuantLabel1.Location = New System.Drawing.Point(18, 77)
        QuantLabel1.Name = "QuantLabel1"
        QuantLabel1.Size = New System.Drawing.Size(39, 13)
        QuantLabel1.TabIndex = 26
        QuantLabel1.Text = "Quant:"
        'NAltLabel
        NAltLabel.AutoSize = True
        NAltLabel.BackColor = System.Drawing.Color.Transparent
        NAltLabel.Location = New System.Drawing.Point(18, 104)
        NAltLabel.Name = "NAltLabel"
        NAltLabel.Size = New System.Drawing.Size(30, 13)
        NAltLabel.TabIndex = 28
        NAltLabel.Text = "NAlt:"
        'NLargLabel
        NLargLabel.AutoSize = True
        NLargLabel.BackColor = System.Drawing.Color.Transparent
        NLargLabel.Location = New System.Drawing.Point(147, 104)
        NLargLabel.Name = "NLargLabel"
        NLargLabel.Size = New System.Drawing.Size(39, 13)
        NLargLabel.TabIndex = 30
        NLargLabel.Text = "NLarg:"
        'TipoLabel
        TipoLabel.AutoSize = True
        TipoLabel.Location = New System.Drawing.Point(58, 121)
        TipoLabel.Name = "TipoLabel"
        TipoLabel.Size = New System.Drawing.Size(31, 13)
        TipoLabel.TabIndex = 21
        TipoLabel.Text = "Tipo:"
        'CX1Label
        CX1Label.AutoSize = True
        CX1Label.Location = New System.Drawing.Point(58, 175)
        CX1Label.Name = "CX1Label"
        CX1Label.Size = New System.Drawing.Size(30, 13)
        CX1Label.TabIndex = 22
        CX1Label.Text = "CX1:"
        'Cod_Prod_2Label
        Cod_Prod_2Label.AutoSize = True
        Cod_Prod_2Label.Location = New System.Drawing.Point(58, 202)
        Cod_Prod_2Label.Name = "Cod_Prod_2Label"
        Cod_Prod_2Label.Size = New System.Drawing.Size(63, 13)
        Cod_Prod_2Label.TabIndex = 23
        Cod_Prod_2Label.Text = "Cod Prod 2:"
        'CX2Label
        CX2Label.AutoSize = True
        CX2Label.Location = New System.Drawing.Point(58, 229)
        CX2Label.Name = "CX2Label"
        CX2Label.Size = New System.Drawing.Size(30, 13)
        CX2Label.TabIndex = 24
        CX2Label.Text = "CX2:"
        'Cod_Prod_3Label
        Cod_Prod_3Label.AutoSize = True
        Cod_Prod_3Label.Location = New System.Drawing.Point(58, 256)
        Cod_Prod_3Label.Name = "Cod_Prod_3Label"
        Cod_Prod_3Label.Size = New System.Drawing.Size(63, 13)
        Cod_Prod_3Label.TabIndex = 25
        Cod_Prod_3Label.Text = "Cod Prod 3:"
        'NVidroLabel
        NVidroLabel.AutoSize = True
        NVidroLabel.Location = New System.Drawing.Point(18, 130)
        NVidroLabel.Name = "NVidroLabel"
        NVidroLabel.Size = New System.Drawing.Size(42, 13)
        NVidroLabel.TabIndex = 34
        NVidroLabel.Text = "NVidro:"
        'Desconto_1Label
        Desconto_1Label.AutoSize = True
        Desconto_1Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Desconto_1Label.Location = New System.Drawing.Point(6, 110)
        Desconto_1Label.Name = "Desconto_1Label"
        Desconto_1Label.Size = New System.Drawing.Size(64, 13)
        Desconto_1Label.TabIndex = 135
        Desconto_1Label.Text = "Descontos :"
        'MdCalcLabel
        MdCalcLabel.AutoSize = True
        MdCalcLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        MdCalcLabel.Location = New System.Drawing.Point(6, 57)
        MdCalcLabel.Name = "MdCalcLabel"
        MdCalcLabel.Size = New System.Drawing.Size(66, 13)
        MdCalcLabel.TabIndex = 140
        MdCalcLabel.Text = "Md Cálculo :"
        'Desconto_3Label
        Desconto_3Label.AutoSize = True
        Desconto_3Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Desconto_3Label.Location = New System.Drawing.Point(142, 133)
        Desconto_3Label.Name = "Desconto_3Label"
        Desconto_3Label.Size = New System.Drawing.Size(15, 13)
        Desconto_3Label.TabIndex = 141
        Desconto_3Label.Text = "%"
        'LblNotas
        LblNotas.AutoSize = True
        LblNotas.Location = New System.Drawing.Point(58, 280)
        LblNotas.Name = "LblNotas"
        LblNotas.Size = New System.Drawing.Size(38, 13)
        LblNotas.TabIndex = 31
        LblNotas.Text = "Notas:"
        'VMed_XLabel
        VMed_XLabel.AutoSize = True
        VMed_XLabel.Location = New System.Drawing.Point(6, 23)
        VMed_XLabel.Name = "VMed_XLabel"
        VMed_XLabel.Size = New System.Drawing.Size(49, 13)
        VMed_XLabel.TabIndex = 38
        VMed_XLabel.Text = "Largura :"
        'VMed_YLabel
        VMed_YLabel.AutoSize = True
        VMed_YLabel.Location = New System.Drawing.Point(193, 24)
        VMed_YLabel.Name = "VMed_YLabel"
        VMed_YLabel.Size = New System.Drawing.Size(40, 13)
        VMed_YLabel.TabIndex = 39
        VMed_YLabel.Text = "Altura :"
        'CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.AddNewItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.BindingSource = Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.CountItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.DeleteItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.Dock = System.Windows.Forms.DockStyle.Left
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.btnApagaCodExterno, Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem, Me.btnCancel})
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.MoveFirstItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.MoveLastItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.MoveNextItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.MovePreviousItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.Name = "CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator"
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.PositionItem = Nothing
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.Size = New System.Drawing.Size(37, 791)
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.TabIndex = 0
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.Text = "BindingNavigator1"
        'CODIGOS_EXTERNOS_CLIENTE_CBBindingSource
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.DataMember = "CODIGOS_EXTERNOS_CLIENTE_CB"
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.DataSource = Me.BrirobexDataset
        'BrirobexDataset
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'BindingNavigatorAddNewItem
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(34, 36)
        Me.BindingNavigatorAddNewItem.Text = "Novo"
        'btnApagaCodExterno
        Me.btnApagaCodExterno.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnApagaCodExterno.Image = My.Resources.Resources.delete
        Me.btnApagaCodExterno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnApagaCodExterno.Name = "btnApagaCodExterno"
        Me.btnApagaCodExterno.Size = New System.Drawing.Size(34, 36)
        Me.btnApagaCodExterno.Text = "Apagar"
        'CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.Enabled = False
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.Name = "CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem"
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.Size = New System.Drawing.Size(34, 36)
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.Text = "Gravar"
        'btnCancel
        Me.btnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancel.Enabled = False
        Me.btnCancel.Image = My.Resources.Resources.cancel
        Me.btnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(34, 36)
        Me.btnCancel.Text = "Cancelar"
        'Cod_AutoTextBox
        Me.Cod_AutoTextBox.Border.Class = "TextBoxBorder"
        Me.Cod_AutoTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Cod_AutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Cod_Auto", True))
        Me.Cod_AutoTextBox.Location = New System.Drawing.Point(179, 14)
        Me.Cod_AutoTextBox.Name = "Cod_AutoTextBox"
        Me.Cod_AutoTextBox.ReadOnly = True
        Me.Cod_AutoTextBox.Size = New System.Drawing.Size(38, 20)
        Me.Cod_AutoTextBox.TabIndex = 3
        'Cod_ClienteTextBox
        Me.Cod_ClienteTextBox.Border.Class = "TextBoxBorder"
        Me.Cod_ClienteTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Cod_ClienteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Cod_Cliente", True))
        Me.Cod_ClienteTextBox.Location = New System.Drawing.Point(127, 14)
        Me.Cod_ClienteTextBox.Name = "Cod_ClienteTextBox"
        Me.Cod_ClienteTextBox.ReadOnly = True
        Me.Cod_ClienteTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Cod_ClienteTextBox.TabIndex = 5
        'Cod_ExternoTextBox
        Me.Cod_ExternoTextBox.Border.Class = "TextBoxBorder"
        Me.Cod_ExternoTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Cod_ExternoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Cod_Externo", True))
        Me.Cod_ExternoTextBox.Location = New System.Drawing.Point(127, 40)
        Me.Cod_ExternoTextBox.MaxLength = 50
        Me.Cod_ExternoTextBox.Name = "Cod_ExternoTextBox"
        Me.Cod_ExternoTextBox.Size = New System.Drawing.Size(264, 20)
        Me.Cod_ExternoTextBox.TabIndex = 0
        'QuantTextBox
        Me.QuantTextBox.Border.Class = "TextBoxBorder"
        Me.QuantTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.QuantTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Quant", True))
        Me.QuantTextBox.Location = New System.Drawing.Point(127, 66)
        Me.QuantTextBox.Name = "QuantTextBox"
        Me.QuantTextBox.Size = New System.Drawing.Size(100, 20)
        Me.QuantTextBox.TabIndex = 1
        'Med_XTextBox
        Me.Med_XTextBox.Border.Class = "TextBoxBorder"
        Me.Med_XTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Med_XTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Med_X", True))
        Me.Med_XTextBox.Location = New System.Drawing.Point(127, 92)
        Me.Med_XTextBox.Name = "Med_XTextBox"
        Me.Med_XTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Med_XTextBox.TabIndex = 2
        'Med_YTextBox
        Me.Med_YTextBox.Border.Class = "TextBoxBorder"
        Me.Med_YTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Med_YTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Med_Y", True))
        Me.Med_YTextBox.Location = New System.Drawing.Point(291, 92)
        Me.Med_YTextBox.Name = "Med_YTextBox"
        Me.Med_YTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Med_YTextBox.TabIndex = 3
        'dgvCodigos
        Me.dgvCodigos.AllowUserToAddRows = False
        Me.dgvCodigos.AllowUserToDeleteRows = False
        Me.dgvCodigos.AllowUserToResizeRows = False
        Me.dgvCodigos.AutoGenerateColumns = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCodigos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvCodigos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCodigos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodExternoDataGridViewTextBoxColumn, Me.QuantDataGridViewTextBoxColumn, Me.CodProdDataGridViewTextBoxColumn, Me.MedXDataGridViewTextBoxColumn, Me.MedYDataGridViewTextBoxColumn, Me.Preco_Manual, Me.DataGridViewTextBoxColumn1, Me.ColHasDxf, Me.LastInvoice, Me.LastInvoiceQuantity, Me.LastInvoiceUnitValue, Me.LastInvoicesQuantity, Me.LastInvoicesValue})
        Me.dgvCodigos.DataSource = Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCodigos.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvCodigos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgvCodigos.EnableHeadersVisualStyles = False
        Me.dgvCodigos.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvCodigos.Location = New System.Drawing.Point(37, 579)
        Me.dgvCodigos.MultiSelect = False
        Me.dgvCodigos.Name = "dgvCodigos"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCodigos.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvCodigos.RowHeadersVisible = False
        Me.dgvCodigos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCodigos.Size = New System.Drawing.Size(1027, 185)
        Me.dgvCodigos.TabIndex = 19
        'CodExternoDataGridViewTextBoxColumn
        Me.CodExternoDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CodExternoDataGridViewTextBoxColumn.DataPropertyName = "Cod_Externo"
        Me.CodExternoDataGridViewTextBoxColumn.HeaderText = "Cod. Externo"
        Me.CodExternoDataGridViewTextBoxColumn.Name = "CodExternoDataGridViewTextBoxColumn"
        Me.CodExternoDataGridViewTextBoxColumn.ReadOnly = True
        'QuantDataGridViewTextBoxColumn
        Me.QuantDataGridViewTextBoxColumn.DataPropertyName = "Quant"
        Me.QuantDataGridViewTextBoxColumn.HeaderText = "Quant"
        Me.QuantDataGridViewTextBoxColumn.Name = "QuantDataGridViewTextBoxColumn"
        Me.QuantDataGridViewTextBoxColumn.Width = 50
        'CodProdDataGridViewTextBoxColumn
        Me.CodProdDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CodProdDataGridViewTextBoxColumn.DataPropertyName = "Cod_Prod"
        Me.CodProdDataGridViewTextBoxColumn.HeaderText = "Produto"
        Me.CodProdDataGridViewTextBoxColumn.Name = "CodProdDataGridViewTextBoxColumn"
        Me.CodProdDataGridViewTextBoxColumn.ReadOnly = True
        'MedXDataGridViewTextBoxColumn
        Me.MedXDataGridViewTextBoxColumn.DataPropertyName = "Med_X"
        Me.MedXDataGridViewTextBoxColumn.HeaderText = "Largura"
        Me.MedXDataGridViewTextBoxColumn.Name = "MedXDataGridViewTextBoxColumn"
        Me.MedXDataGridViewTextBoxColumn.ReadOnly = True
        Me.MedXDataGridViewTextBoxColumn.Width = 70
        'MedYDataGridViewTextBoxColumn
        Me.MedYDataGridViewTextBoxColumn.DataPropertyName = "Med_Y"
        Me.MedYDataGridViewTextBoxColumn.HeaderText = "Altura"
        Me.MedYDataGridViewTextBoxColumn.Name = "MedYDataGridViewTextBoxColumn"
        Me.MedYDataGridViewTextBoxColumn.ReadOnly = True
        Me.MedYDataGridViewTextBoxColumn.Width = 70
        'Preco_Manual
        Me.Preco_Manual.DataPropertyName = "Preco_Manual"
        Me.Preco_Manual.HeaderText = "Preco"
        Me.Preco_Manual.Name = "Preco_Manual"
        Me.Preco_Manual.ReadOnly = True
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Cod_Auto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cod_Auto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        'ColHasDxf
        Me.ColHasDxf.HeaderText = "Dxf"
        Me.ColHasDxf.Name = "ColHasDxf"
        Me.ColHasDxf.ReadOnly = True
        Me.ColHasDxf.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColHasDxf.ThreeState = True
        Me.ColHasDxf.Width = 50
        'LastInvoice
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Gray
        Me.LastInvoice.DefaultCellStyle = DataGridViewCellStyle31
        Me.LastInvoice.HeaderText = "Última Fatura"
        Me.LastInvoice.Name = "LastInvoice"
        Me.LastInvoice.ReadOnly = True
        Me.LastInvoice.Width = 75
        'LastInvoiceQuantity
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Gray
        Me.LastInvoiceQuantity.DefaultCellStyle = DataGridViewCellStyle32
        Me.LastInvoiceQuantity.HeaderText = "Quant"
        Me.LastInvoiceQuantity.Name = "LastInvoiceQuantity"
        Me.LastInvoiceQuantity.ReadOnly = True
        Me.LastInvoiceQuantity.Width = 50
        'LastInvoiceUnitValue
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Gray
        Me.LastInvoiceUnitValue.DefaultCellStyle = DataGridViewCellStyle33
        Me.LastInvoiceUnitValue.HeaderText = "Preço Unit."
        Me.LastInvoiceUnitValue.Name = "LastInvoiceUnitValue"
        Me.LastInvoiceUnitValue.ReadOnly = True
        Me.LastInvoiceUnitValue.Width = 75
        'LastInvoicesQuantity
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LastInvoicesQuantity.DefaultCellStyle = DataGridViewCellStyle34
        Me.LastInvoicesQuantity.HeaderText = "Quant Total"
        Me.LastInvoicesQuantity.Name = "LastInvoicesQuantity"
        Me.LastInvoicesQuantity.ReadOnly = True
        Me.LastInvoicesQuantity.Width = 75
        'LastInvoicesValue
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LastInvoicesValue.DefaultCellStyle = DataGridViewCellStyle2
        Me.LastInvoicesValue.HeaderText = "Valor Total"
        Me.LastInvoicesValue.Name = "LastInvoicesValue"
        Me.LastInvoicesValue.ReadOnly = True
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.dgvComposicoes)
        Me.GroupPanel1.Controls.Add(NVidroLabel)
        Me.GroupPanel1.Controls.Add(Me.NVidroNumericUpDown)
        Me.GroupPanel1.Controls.Add(Me.Cod_WorkComboBox)
        Me.GroupPanel1.Controls.Add(Me.ToolStrip1)
        Me.GroupPanel1.Controls.Add(Me.NLargNumericUpDown)
        Me.GroupPanel1.Controls.Add(Me.NAltNumericUpDown)
        Me.GroupPanel1.Controls.Add(Me.Cod_AutoTextBox1)
        Me.GroupPanel1.Controls.Add(Me.Codigo_CBTextBox)
        Me.GroupPanel1.Controls.Add(Cod_WorkLabel)
        Me.GroupPanel1.Controls.Add(QuantLabel1)
        Me.GroupPanel1.Controls.Add(Me.QuantTextBox1)
        Me.GroupPanel1.Controls.Add(NAltLabel)
        Me.GroupPanel1.Controls.Add(NLargLabel)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(56, 308)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(940, 263)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 20
        Me.GroupPanel1.Text = "Composição Externa"
        'dgvComposicoes
        Me.dgvComposicoes.AllowUserToAddRows = False
        Me.dgvComposicoes.AllowUserToDeleteRows = False
        Me.dgvComposicoes.AllowUserToResizeRows = False
        Me.dgvComposicoes.AutoGenerateColumns = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvComposicoes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvComposicoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvComposicoes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodWorkDataGridViewTextBoxColumn, Me.QuantDataGridViewTextBoxColumn1, Me.NAltDataGridViewTextBoxColumn, Me.NLargDataGridViewTextBoxColumn, Me.Cod_Auto})
        Me.dgvComposicoes.DataSource = Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvComposicoes.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvComposicoes.EnableHeadersVisualStyles = False
        Me.dgvComposicoes.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvComposicoes.Location = New System.Drawing.Point(410, 28)
        Me.dgvComposicoes.Name = "dgvComposicoes"
        Me.dgvComposicoes.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvComposicoes.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvComposicoes.RowHeadersVisible = False
        Me.dgvComposicoes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvComposicoes.Size = New System.Drawing.Size(521, 217)
        Me.dgvComposicoes.TabIndex = 20
        'CodWorkDataGridViewTextBoxColumn
        Me.CodWorkDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CodWorkDataGridViewTextBoxColumn.DataPropertyName = "Cod_Work"
        Me.CodWorkDataGridViewTextBoxColumn.HeaderText = "Transformação"
        Me.CodWorkDataGridViewTextBoxColumn.Name = "CodWorkDataGridViewTextBoxColumn"
        Me.CodWorkDataGridViewTextBoxColumn.ReadOnly = True
        'QuantDataGridViewTextBoxColumn1
        Me.QuantDataGridViewTextBoxColumn1.DataPropertyName = "Quant"
        Me.QuantDataGridViewTextBoxColumn1.HeaderText = "Quant"
        Me.QuantDataGridViewTextBoxColumn1.Name = "QuantDataGridViewTextBoxColumn1"
        Me.QuantDataGridViewTextBoxColumn1.ReadOnly = True
        Me.QuantDataGridViewTextBoxColumn1.Width = 60
        'NAltDataGridViewTextBoxColumn
        Me.NAltDataGridViewTextBoxColumn.DataPropertyName = "NAlt"
        Me.NAltDataGridViewTextBoxColumn.HeaderText = "Altura"
        Me.NAltDataGridViewTextBoxColumn.Name = "NAltDataGridViewTextBoxColumn"
        Me.NAltDataGridViewTextBoxColumn.ReadOnly = True
        Me.NAltDataGridViewTextBoxColumn.Width = 60
        'NLargDataGridViewTextBoxColumn
        Me.NLargDataGridViewTextBoxColumn.DataPropertyName = "NLarg"
        Me.NLargDataGridViewTextBoxColumn.HeaderText = "Largura"
        Me.NLargDataGridViewTextBoxColumn.Name = "NLargDataGridViewTextBoxColumn"
        Me.NLargDataGridViewTextBoxColumn.ReadOnly = True
        Me.NLargDataGridViewTextBoxColumn.Width = 60
        'Cod_Auto
        Me.Cod_Auto.DataPropertyName = "Cod_Auto"
        Me.Cod_Auto.HeaderText = "Cod_Auto"
        Me.Cod_Auto.Name = "Cod_Auto"
        Me.Cod_Auto.ReadOnly = True
        Me.Cod_Auto.Visible = False
        'CODIGOS_EXTERNOS_CLIENTE_LNBindingSource
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.DataMember = "CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN"
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.DataSource = Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource
        'NVidroNumericUpDown
        Me.NVidroNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "NVidro", True))
        Me.NVidroNumericUpDown.Location = New System.Drawing.Point(84, 128)
        Me.NVidroNumericUpDown.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NVidroNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NVidroNumericUpDown.Name = "NVidroNumericUpDown"
        Me.NVidroNumericUpDown.Size = New System.Drawing.Size(47, 20)
        Me.NVidroNumericUpDown.TabIndex = 35
        Me.NVidroNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Cod_WorkComboBox
        Me.Cod_WorkComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "Cod_Work", True))
        Me.Cod_WorkComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cod_WorkComboBox.FormattingEnabled = True
        Me.Cod_WorkComboBox.Location = New System.Drawing.Point(84, 46)
        Me.Cod_WorkComboBox.Name = "Cod_WorkComboBox"
        Me.Cod_WorkComboBox.Size = New System.Drawing.Size(317, 21)
        Me.Cod_WorkComboBox.TabIndex = 34
        'ToolStrip1
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdicionarComposto, Me.btnApagarComposto, Me.btnGravarComposto, Me.btnCancelarComposto})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(934, 25)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        'btnAdicionarComposto
        Me.btnAdicionarComposto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAdicionarComposto.Image = My.Resources.Resources.add
        Me.btnAdicionarComposto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAdicionarComposto.Name = "btnAdicionarComposto"
        Me.btnAdicionarComposto.Size = New System.Drawing.Size(23, 22)
        Me.btnAdicionarComposto.Text = "Adicionar"
        'btnApagarComposto
        Me.btnApagarComposto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnApagarComposto.Image = My.Resources.Resources.delete
        Me.btnApagarComposto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnApagarComposto.Name = "btnApagarComposto"
        Me.btnApagarComposto.Size = New System.Drawing.Size(23, 22)
        Me.btnApagarComposto.Text = "Apagar"
        'btnGravarComposto
        Me.btnGravarComposto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGravarComposto.Enabled = False
        Me.btnGravarComposto.Image = My.Resources.Resources.save
        Me.btnGravarComposto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGravarComposto.Name = "btnGravarComposto"
        Me.btnGravarComposto.Size = New System.Drawing.Size(23, 22)
        Me.btnGravarComposto.Text = "Gravar"
        'btnCancelarComposto
        Me.btnCancelarComposto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelarComposto.Enabled = False
        Me.btnCancelarComposto.Image = My.Resources.Resources.cancel
        Me.btnCancelarComposto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelarComposto.Name = "btnCancelarComposto"
        Me.btnCancelarComposto.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelarComposto.Text = "Cancelar"
        'NLargNumericUpDown
        Me.NLargNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "NLarg", True))
        Me.NLargNumericUpDown.Location = New System.Drawing.Point(192, 101)
        Me.NLargNumericUpDown.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NLargNumericUpDown.Name = "NLargNumericUpDown"
        Me.NLargNumericUpDown.Size = New System.Drawing.Size(47, 20)
        Me.NLargNumericUpDown.TabIndex = 32
        'NAltNumericUpDown
        Me.NAltNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "NAlt", True))
        Me.NAltNumericUpDown.Location = New System.Drawing.Point(84, 101)
        Me.NAltNumericUpDown.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NAltNumericUpDown.Name = "NAltNumericUpDown"
        Me.NAltNumericUpDown.Size = New System.Drawing.Size(47, 20)
        Me.NAltNumericUpDown.TabIndex = 31
        'Cod_AutoTextBox1
        Me.Cod_AutoTextBox1.Border.Class = "TextBoxBorder"
        Me.Cod_AutoTextBox1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Cod_AutoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "Cod_Auto", True))
        Me.Cod_AutoTextBox1.Location = New System.Drawing.Point(139, 46)
        Me.Cod_AutoTextBox1.Name = "Cod_AutoTextBox1"
        Me.Cod_AutoTextBox1.ReadOnly = True
        Me.Cod_AutoTextBox1.Size = New System.Drawing.Size(45, 20)
        Me.Cod_AutoTextBox1.TabIndex = 21
        'Codigo_CBTextBox
        Me.Codigo_CBTextBox.Border.Class = "TextBoxBorder"
        Me.Codigo_CBTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Codigo_CBTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "Codigo_CB", True))
        Me.Codigo_CBTextBox.Location = New System.Drawing.Point(88, 46)
        Me.Codigo_CBTextBox.Name = "Codigo_CBTextBox"
        Me.Codigo_CBTextBox.ReadOnly = True
        Me.Codigo_CBTextBox.Size = New System.Drawing.Size(45, 20)
        Me.Codigo_CBTextBox.TabIndex = 23
        'QuantTextBox1
        Me.QuantTextBox1.Border.Class = "TextBoxBorder"
        Me.QuantTextBox1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.QuantTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "Quant", True))
        Me.QuantTextBox1.Location = New System.Drawing.Point(84, 74)
        Me.QuantTextBox1.Name = "QuantTextBox1"
        Me.QuantTextBox1.Size = New System.Drawing.Size(100, 20)
        Me.QuantTextBox1.TabIndex = 27
        'Cod_ProdComboBox
        Me.Cod_ProdComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Cod_Prod", True))
        Me.Cod_ProdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cod_ProdComboBox.FormattingEnabled = True
        Me.Cod_ProdComboBox.Location = New System.Drawing.Point(127, 145)
        Me.Cod_ProdComboBox.Name = "Cod_ProdComboBox"
        Me.Cod_ProdComboBox.Size = New System.Drawing.Size(333, 21)
        Me.Cod_ProdComboBox.TabIndex = 7
        'TipoComboBox
        Me.TipoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Tipo", True))
        Me.TipoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Tipo", True))
        Me.TipoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TipoComboBox.FormattingEnabled = True
        Me.TipoComboBox.Items.AddRange(New Object() {"PC", "VS", "VD", "VT"})
        Me.TipoComboBox.Location = New System.Drawing.Point(127, 118)
        Me.TipoComboBox.Name = "TipoComboBox"
        Me.TipoComboBox.Size = New System.Drawing.Size(100, 21)
        Me.TipoComboBox.TabIndex = 6
        'CX1ComboBox
        Me.CX1ComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "CX1", True))
        Me.CX1ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CX1ComboBox.FormattingEnabled = True
        Me.CX1ComboBox.Location = New System.Drawing.Point(127, 172)
        Me.CX1ComboBox.Name = "CX1ComboBox"
        Me.CX1ComboBox.Size = New System.Drawing.Size(333, 21)
        Me.CX1ComboBox.TabIndex = 8
        'Cod_Prod_2ComboBox
        Me.Cod_Prod_2ComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Cod_Prod_2", True))
        Me.Cod_Prod_2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cod_Prod_2ComboBox.FormattingEnabled = True
        Me.Cod_Prod_2ComboBox.Location = New System.Drawing.Point(127, 199)
        Me.Cod_Prod_2ComboBox.Name = "Cod_Prod_2ComboBox"
        Me.Cod_Prod_2ComboBox.Size = New System.Drawing.Size(333, 21)
        Me.Cod_Prod_2ComboBox.TabIndex = 9
        'CX2ComboBox
        Me.CX2ComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "CX2", True))
        Me.CX2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CX2ComboBox.FormattingEnabled = True
        Me.CX2ComboBox.Location = New System.Drawing.Point(127, 226)
        Me.CX2ComboBox.Name = "CX2ComboBox"
        Me.CX2ComboBox.Size = New System.Drawing.Size(333, 21)
        Me.CX2ComboBox.TabIndex = 10
        'Cod_Prod_3ComboBox
        Me.Cod_Prod_3ComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Cod_Prod_3", True))
        Me.Cod_Prod_3ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cod_Prod_3ComboBox.FormattingEnabled = True
        Me.Cod_Prod_3ComboBox.Location = New System.Drawing.Point(127, 253)
        Me.Cod_Prod_3ComboBox.Name = "Cod_Prod_3ComboBox"
        Me.Cod_Prod_3ComboBox.Size = New System.Drawing.Size(333, 21)
        Me.Cod_Prod_3ComboBox.TabIndex = 11
        'ChkPrecoManual
        Me.ChkPrecoManual.AutoSize = True
        Me.ChkPrecoManual.Checked = True
        Me.ChkPrecoManual.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPrecoManual.Enabled = False
        Me.ChkPrecoManual.Location = New System.Drawing.Point(904, 74)
        Me.ChkPrecoManual.Name = "ChkPrecoManual"
        Me.ChkPrecoManual.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkPrecoManual.Size = New System.Drawing.Size(92, 17)
        Me.ChkPrecoManual.TabIndex = 12
        Me.ChkPrecoManual.Text = "Preço Manual"
        Me.ChkPrecoManual.UseVisualStyleBackColor = True
        'GrpPrecoManual
        Me.GrpPrecoManual.Controls.Add(Me.Desconto_3TextBox)
        Me.GrpPrecoManual.Controls.Add(Me.Desconto_2TextBox)
        Me.GrpPrecoManual.Controls.Add(Me.Desconto_1TextBox)
        Me.GrpPrecoManual.Controls.Add(Me.MdCalcComboBox)
        Me.GrpPrecoManual.Controls.Add(Desconto_3Label)
        Me.GrpPrecoManual.Controls.Add(MdCalcLabel)
        Me.GrpPrecoManual.Controls.Add(Me.AgravamentosCheckBox)
        Me.GrpPrecoManual.Controls.Add(Desconto_1Label)
        Me.GrpPrecoManual.Controls.Add(Me.Label27)
        Me.GrpPrecoManual.Controls.Add(Me.TxtPrecoManual)
        Me.GrpPrecoManual.Enabled = False
        Me.GrpPrecoManual.Location = New System.Drawing.Point(833, 95)
        Me.GrpPrecoManual.Name = "GrpPrecoManual"
        Me.GrpPrecoManual.Size = New System.Drawing.Size(163, 185)
        Me.GrpPrecoManual.TabIndex = 29
        Me.GrpPrecoManual.TabStop = False
        'Desconto_3TextBox
        Me.Desconto_3TextBox.Border.Class = "TextBoxBorder"
        Me.Desconto_3TextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Desconto_3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Desconto_3", True))
        Me.Desconto_3TextBox.Enabled = False
        Me.Desconto_3TextBox.Location = New System.Drawing.Point(101, 126)
        Me.Desconto_3TextBox.MaxLength = 6
        Me.Desconto_3TextBox.Name = "Desconto_3TextBox"
        Me.Desconto_3TextBox.Size = New System.Drawing.Size(40, 20)
        Me.Desconto_3TextBox.TabIndex = 17
        'Desconto_2TextBox
        Me.Desconto_2TextBox.Border.Class = "TextBoxBorder"
        Me.Desconto_2TextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Desconto_2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Desconto_2", True))
        Me.Desconto_2TextBox.Enabled = False
        Me.Desconto_2TextBox.Location = New System.Drawing.Point(55, 126)
        Me.Desconto_2TextBox.MaxLength = 6
        Me.Desconto_2TextBox.Name = "Desconto_2TextBox"
        Me.Desconto_2TextBox.Size = New System.Drawing.Size(40, 20)
        Me.Desconto_2TextBox.TabIndex = 16
        'Desconto_1TextBox
        Me.Desconto_1TextBox.Border.Class = "TextBoxBorder"
        Me.Desconto_1TextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Desconto_1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Desconto_1", True))
        Me.Desconto_1TextBox.Enabled = False
        Me.Desconto_1TextBox.Location = New System.Drawing.Point(9, 126)
        Me.Desconto_1TextBox.MaxLength = 6
        Me.Desconto_1TextBox.Name = "Desconto_1TextBox"
        Me.Desconto_1TextBox.Size = New System.Drawing.Size(40, 20)
        Me.Desconto_1TextBox.TabIndex = 15
        'MdCalcComboBox
        Me.MdCalcComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "MdCalc", True))
        Me.MdCalcComboBox.DataSource = Me.MODO_CALCULOBindingSource
        Me.MdCalcComboBox.DisplayMember = "Descricao"
        Me.MdCalcComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MdCalcComboBox.FormattingEnabled = True
        Me.MdCalcComboBox.Location = New System.Drawing.Point(6, 73)
        Me.MdCalcComboBox.Name = "MdCalcComboBox"
        Me.MdCalcComboBox.Size = New System.Drawing.Size(151, 21)
        Me.MdCalcComboBox.TabIndex = 14
        Me.MdCalcComboBox.ValueMember = "Cod_Modo"
        'MODO_CALCULOBindingSource
        Me.MODO_CALCULOBindingSource.DataMember = "MODO_CALCULO"
        Me.MODO_CALCULOBindingSource.DataSource = Me.BrirobexDataset
        'AgravamentosCheckBox
        Me.AgravamentosCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Agravamentos", True))
        Me.AgravamentosCheckBox.Enabled = False
        Me.AgravamentosCheckBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AgravamentosCheckBox.Location = New System.Drawing.Point(53, 156)
        Me.AgravamentosCheckBox.Name = "AgravamentosCheckBox"
        Me.AgravamentosCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.AgravamentosCheckBox.TabIndex = 18
        Me.AgravamentosCheckBox.Text = "Agravamentos"
        Me.AgravamentosCheckBox.UseVisualStyleBackColor = True
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(144, 26)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 93
        Me.Label27.Text = "€"
        'TxtPrecoManual
        Me.TxtPrecoManual.Border.Class = "TextBoxBorder"
        Me.TxtPrecoManual.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPrecoManual.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Preco_Manual", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, ""))
        Me.TxtPrecoManual.Location = New System.Drawing.Point(38, 19)
        Me.TxtPrecoManual.MaxLength = 8
        Me.TxtPrecoManual.Name = "TxtPrecoManual"
        Me.TxtPrecoManual.Size = New System.Drawing.Size(100, 20)
        Me.TxtPrecoManual.TabIndex = 13
        'MenuStrip1
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtFind, Me.BtnOperations, Me.BtnReports})
        Me.MenuStrip1.Location = New System.Drawing.Point(37, 764)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1027, 27)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        'txtFind
        Me.txtFind.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(575, 23)
        'BtnOperations
        Me.BtnOperations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPriceAdjustmentByGlassType})
        Me.BtnOperations.Name = "BtnOperations"
        Me.BtnOperations.Size = New System.Drawing.Size(75, 23)
        Me.BtnOperations.Text = "Operações"
        'BtnPriceAdjustmentByGlassType
        Me.BtnPriceAdjustmentByGlassType.Name = "BtnPriceAdjustmentByGlassType"
        Me.BtnPriceAdjustmentByGlassType.Size = New System.Drawing.Size(180, 22)
        Me.BtnPriceAdjustmentByGlassType.Text = "Ajuste de Preços"
        'BtnReports
        Me.BtnReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnReportsPrice})
        Me.BtnReports.Name = "BtnReports"
        Me.BtnReports.Size = New System.Drawing.Size(68, 23)
        Me.BtnReports.Text = "Listagens"
        'BtnReportsPrice
        Me.BtnReportsPrice.Name = "BtnReportsPrice"
        Me.BtnReportsPrice.Size = New System.Drawing.Size(180, 22)
        Me.BtnReportsPrice.Text = "Preços"
        'TextBoxX1
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "Notas", True))
        Me.TextBoxX1.Location = New System.Drawing.Point(127, 280)
        Me.TextBoxX1.MaxLength = 100
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(700, 20)
        Me.TextBoxX1.TabIndex = 19
        'BtnDxf
        Me.BtnDxf.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDxf.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.BtnDxf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnDxf.Location = New System.Drawing.Point(964, 43)
        Me.BtnDxf.Name = "BtnDxf"
        Me.BtnDxf.Size = New System.Drawing.Size(32, 25)
        Me.BtnDxf.TabIndex = 20
        Me.BtnDxf.Text = "DXF"
        Me.BtnDxf.UseVisualStyleBackColor = False
        'CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter
        Me.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.ClearBeforeFill = True
        'TableAdapterManager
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
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter = Me.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter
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
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        'CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter
        Me.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.ClearBeforeFill = True
        'MODO_CALCULOTableAdapter
        Me.MODO_CALCULOTableAdapter.ClearBeforeFill = True
        'GrpVirtual
        Me.GrpVirtual.Controls.Add(VMed_XLabel)
        Me.GrpVirtual.Controls.Add(Me.VMed_XTextBox)
        Me.GrpVirtual.Controls.Add(VMed_YLabel)
        Me.GrpVirtual.Controls.Add(Me.VMed_YTextBox)
        Me.GrpVirtual.Location = New System.Drawing.Point(397, 74)
        Me.GrpVirtual.Name = "GrpVirtual"
        Me.GrpVirtual.Size = New System.Drawing.Size(348, 48)
        Me.GrpVirtual.TabIndex = 36
        Me.GrpVirtual.TabStop = False
        Me.GrpVirtual.Text = "Virtual"
        'VMed_XTextBox
        Me.VMed_XTextBox.Border.Class = "TextBoxBorder"
        Me.VMed_XTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.VMed_XTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "VMed_X", True))
        Me.VMed_XTextBox.Location = New System.Drawing.Point(75, 20)
        Me.VMed_XTextBox.Name = "VMed_XTextBox"
        Me.VMed_XTextBox.Size = New System.Drawing.Size(100, 20)
        Me.VMed_XTextBox.TabIndex = 4
        'VMed_YTextBox
        Me.VMed_YTextBox.Border.Class = "TextBoxBorder"
        Me.VMed_YTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.VMed_YTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, "VMed_Y", True))
        Me.VMed_YTextBox.Location = New System.Drawing.Point(239, 20)
        Me.VMed_YTextBox.Name = "VMed_YTextBox"
        Me.VMed_YTextBox.Size = New System.Drawing.Size(100, 20)
        Me.VMed_YTextBox.TabIndex = 5
        'Codigos_Externos_Cliente
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(1064, 791)
        Me.Controls.Add(Me.dgvCodigos)
        Me.Controls.Add(Me.GrpVirtual)
        Me.Controls.Add(Me.BtnDxf)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(LblNotas)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GrpPrecoManual)
        Me.Controls.Add(Cod_Prod_3Label)
        Me.Controls.Add(Me.Cod_Prod_3ComboBox)
        Me.Controls.Add(CX2Label)
        Me.Controls.Add(Me.CX2ComboBox)
        Me.Controls.Add(Cod_Prod_2Label)
        Me.Controls.Add(Me.Cod_Prod_2ComboBox)
        Me.Controls.Add(CX1Label)
        Me.Controls.Add(Me.CX1ComboBox)
        Me.Controls.Add(TipoLabel)
        Me.Controls.Add(Me.TipoComboBox)
        Me.Controls.Add(Me.Cod_ProdComboBox)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Cod_ClienteLabel)
        Me.Controls.Add(Me.Cod_ClienteTextBox)
        Me.Controls.Add(Cod_ExternoLabel)
        Me.Controls.Add(Me.Cod_ExternoTextBox)
        Me.Controls.Add(QuantLabel)
        Me.Controls.Add(Me.QuantTextBox)
        Me.Controls.Add(Cod_ProdLabel)
        Me.Controls.Add(Med_XLabel)
        Me.Controls.Add(Me.Med_XTextBox)
        Me.Controls.Add(Med_YLabel)
        Me.Controls.Add(Me.Med_YTextBox)
        Me.Controls.Add(Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator)
        Me.Controls.Add(Me.Cod_AutoTextBox)
        Me.Controls.Add(Me.ChkPrecoManual)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Codigos_Externos_Cliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Códigos Externos de Cliente"
        CType(Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.ResumeLayout(False)
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator.PerformLayout()
        CType(Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCodigos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dgvComposicoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NVidroNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.NLargNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAltNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPrecoManual.ResumeLayout(False)
        Me.GrpPrecoManual.PerformLayout()
        CType(Me.MODO_CALCULOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GrpVirtual.ResumeLayout(False)
        Me.GrpVirtual.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
