<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pick_Molde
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
        Dim DiametroLabel As System.Windows.Forms.Label
        Dim RaioLabel As System.Windows.Forms.Label
        Dim AlturaLabel As System.Windows.Forms.Label
        Dim AltEsqLabel As System.Windows.Forms.Label
        Dim AltDirLabel As System.Windows.Forms.Label
        Dim BaseLabel As System.Windows.Forms.Label
        Dim AnguloEntLabel As System.Windows.Forms.Label
        Dim AnguloSaiLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblAltura = New System.Windows.Forms.Label()
        Me.LblLargura = New System.Windows.Forms.Label()
        Me.TABELA_MOLDES_CBDataGridView = New System.Windows.Forms.DataGridView()
        Me.Codigo_Auto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodForma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TABELA_MOLDES_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.DGSMoldes = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MrgTopTextBox = New System.Windows.Forms.TextBox()
        Me.MrgDirTextBox = New System.Windows.Forms.TextBox()
        Me.MrgEsqTextBox = New System.Windows.Forms.TextBox()
        Me.MrgBotTextBox = New System.Windows.Forms.TextBox()
        Me.DiametroTextBox = New System.Windows.Forms.TextBox()
        Me.RaioTextBox = New System.Windows.Forms.TextBox()
        Me.AlturaTextBox = New System.Windows.Forms.TextBox()
        Me.AltEsqTextBox = New System.Windows.Forms.TextBox()
        Me.AltDirTextBox = New System.Windows.Forms.TextBox()
        Me.BaseTextBox = New System.Windows.Forms.TextBox()
        Me.AnguloEntTextBox = New System.Windows.Forms.TextBox()
        Me.AnguloSaiTextBox = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.FormaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamétricosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.TABELA_MOLDES_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TABELA_MOLDES_CBTableAdapter()
        DiametroLabel = New System.Windows.Forms.Label()
        RaioLabel = New System.Windows.Forms.Label()
        AlturaLabel = New System.Windows.Forms.Label()
        AltEsqLabel = New System.Windows.Forms.Label()
        AltDirLabel = New System.Windows.Forms.Label()
        BaseLabel = New System.Windows.Forms.Label()
        AnguloEntLabel = New System.Windows.Forms.Label()
        AnguloSaiLabel = New System.Windows.Forms.Label()
        CType(Me.TABELA_MOLDES_CBDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TABELA_MOLDES_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DGSMoldes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DiametroLabel
        '
        DiametroLabel.AutoSize = True
        DiametroLabel.Location = New System.Drawing.Point(17, 23)
        DiametroLabel.Name = "DiametroLabel"
        DiametroLabel.Size = New System.Drawing.Size(52, 13)
        DiametroLabel.TabIndex = 14
        DiametroLabel.Text = "Diametro:"
        '
        'RaioLabel
        '
        RaioLabel.AutoSize = True
        RaioLabel.Location = New System.Drawing.Point(174, 23)
        RaioLabel.Name = "RaioLabel"
        RaioLabel.Size = New System.Drawing.Size(32, 13)
        RaioLabel.TabIndex = 16
        RaioLabel.Text = "Raio:"
        '
        'AlturaLabel
        '
        AlturaLabel.AutoSize = True
        AlturaLabel.Location = New System.Drawing.Point(174, 49)
        AlturaLabel.Name = "AlturaLabel"
        AlturaLabel.Size = New System.Drawing.Size(37, 13)
        AlturaLabel.TabIndex = 18
        AlturaLabel.Text = "Altura:"
        '
        'AltEsqLabel
        '
        AltEsqLabel.AutoSize = True
        AltEsqLabel.Location = New System.Drawing.Point(17, 75)
        AltEsqLabel.Name = "AltEsqLabel"
        AltEsqLabel.Size = New System.Drawing.Size(85, 13)
        AltEsqLabel.TabIndex = 20
        AltEsqLabel.Text = "Altura Esquerda:"
        '
        'AltDirLabel
        '
        AltDirLabel.AutoSize = True
        AltDirLabel.Location = New System.Drawing.Point(17, 101)
        AltDirLabel.Name = "AltDirLabel"
        AltDirLabel.Size = New System.Drawing.Size(70, 13)
        AltDirLabel.TabIndex = 22
        AltDirLabel.Text = "Altura Direita:"
        '
        'BaseLabel
        '
        BaseLabel.AutoSize = True
        BaseLabel.Location = New System.Drawing.Point(17, 49)
        BaseLabel.Name = "BaseLabel"
        BaseLabel.Size = New System.Drawing.Size(34, 13)
        BaseLabel.TabIndex = 24
        BaseLabel.Text = "Base:"
        '
        'AnguloEntLabel
        '
        AnguloEntLabel.AutoSize = True
        AnguloEntLabel.Location = New System.Drawing.Point(174, 75)
        AnguloEntLabel.Name = "AnguloEntLabel"
        AnguloEntLabel.Size = New System.Drawing.Size(83, 13)
        AnguloEntLabel.TabIndex = 26
        AnguloEntLabel.Text = "Angulo Entrada:"
        '
        'AnguloSaiLabel
        '
        AnguloSaiLabel.AutoSize = True
        AnguloSaiLabel.Location = New System.Drawing.Point(174, 101)
        AnguloSaiLabel.Name = "AnguloSaiLabel"
        AnguloSaiLabel.Size = New System.Drawing.Size(73, 13)
        AnguloSaiLabel.TabIndex = 28
        AnguloSaiLabel.Text = "Angulo Saida:"
        '
        'LblAltura
        '
        Me.LblAltura.AutoSize = True
        Me.LblAltura.Location = New System.Drawing.Point(81, 155)
        Me.LblAltura.Name = "LblAltura"
        Me.LblAltura.Size = New System.Drawing.Size(44, 13)
        Me.LblAltura.TabIndex = 31
        Me.LblAltura.Text = "lblAltura"
        '
        'LblLargura
        '
        Me.LblLargura.AutoSize = True
        Me.LblLargura.Location = New System.Drawing.Point(81, 178)
        Me.LblLargura.Name = "LblLargura"
        Me.LblLargura.Size = New System.Drawing.Size(53, 13)
        Me.LblLargura.TabIndex = 32
        Me.LblLargura.Text = "lblLargura"
        '
        'TABELA_MOLDES_CBDataGridView
        '
        Me.TABELA_MOLDES_CBDataGridView.AllowUserToAddRows = False
        Me.TABELA_MOLDES_CBDataGridView.AllowUserToDeleteRows = False
        Me.TABELA_MOLDES_CBDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.TABELA_MOLDES_CBDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TABELA_MOLDES_CBDataGridView.AutoGenerateColumns = False
        Me.TABELA_MOLDES_CBDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.TABELA_MOLDES_CBDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TABELA_MOLDES_CBDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo_Auto, Me.CodForma, Me.DataGridViewTextBoxColumn2})
        Me.TABELA_MOLDES_CBDataGridView.DataSource = Me.TABELA_MOLDES_CBBindingSource
        Me.TABELA_MOLDES_CBDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TABELA_MOLDES_CBDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.TABELA_MOLDES_CBDataGridView.MultiSelect = False
        Me.TABELA_MOLDES_CBDataGridView.Name = "TABELA_MOLDES_CBDataGridView"
        Me.TABELA_MOLDES_CBDataGridView.ReadOnly = True
        Me.TABELA_MOLDES_CBDataGridView.RowHeadersVisible = False
        Me.TABELA_MOLDES_CBDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TABELA_MOLDES_CBDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TABELA_MOLDES_CBDataGridView.Size = New System.Drawing.Size(328, 152)
        Me.TABELA_MOLDES_CBDataGridView.TabIndex = 1
        '
        'Codigo_Auto
        '
        Me.Codigo_Auto.DataPropertyName = "Codigo_Auto"
        Me.Codigo_Auto.HeaderText = "Codigo"
        Me.Codigo_Auto.Name = "Codigo_Auto"
        Me.Codigo_Auto.ReadOnly = True
        Me.Codigo_Auto.Width = 70
        '
        'CodForma
        '
        Me.CodForma.DataPropertyName = "CodForma"
        Me.CodForma.HeaderText = "CodForma"
        Me.CodForma.Name = "CodForma"
        Me.CodForma.ReadOnly = True
        Me.CodForma.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descricao"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descricao"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'TABELA_MOLDES_CBBindingSource
        '
        Me.TABELA_MOLDES_CBBindingSource.DataMember = "TABELA_MOLDES_CB"
        Me.TABELA_MOLDES_CBBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(32, 7)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(600, 321)
        Me.Picture1.TabIndex = 2
        Me.Picture1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(46, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Panel1.Controls.Add(Me.Picture1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(658, 623)
        Me.SplitContainer1.SplitterDistance = 334
        Me.SplitContainer1.TabIndex = 3
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer2.Panel2.Controls.Add(DiametroLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.DiametroTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(RaioLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.RaioTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(AlturaLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.AlturaTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(AltEsqLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.AltEsqTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(AltDirLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.AltDirTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(BaseLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BaseTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(AnguloEntLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.AnguloEntTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(AnguloSaiLabel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.AnguloSaiTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LblLargura)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LblAltura)
        Me.SplitContainer2.Size = New System.Drawing.Size(658, 285)
        Me.SplitContainer2.SplitterDistance = 328
        Me.SplitContainer2.TabIndex = 3
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TABELA_MOLDES_CBDataGridView)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DGSMoldes)
        Me.SplitContainer3.Size = New System.Drawing.Size(328, 285)
        Me.SplitContainer3.SplitterDistance = 152
        Me.SplitContainer3.TabIndex = 2
        '
        'DGSMoldes
        '
        Me.DGSMoldes.AllowUserToAddRows = False
        Me.DGSMoldes.AllowUserToDeleteRows = False
        Me.DGSMoldes.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Beige
        Me.DGSMoldes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGSMoldes.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGSMoldes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGSMoldes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGSMoldes.Location = New System.Drawing.Point(0, 0)
        Me.DGSMoldes.Name = "DGSMoldes"
        Me.DGSMoldes.ReadOnly = True
        Me.DGSMoldes.RowHeadersVisible = False
        Me.DGSMoldes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGSMoldes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGSMoldes.Size = New System.Drawing.Size(328, 129)
        Me.DGSMoldes.TabIndex = 33
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MrgTopTextBox)
        Me.GroupBox1.Controls.Add(Me.MrgDirTextBox)
        Me.GroupBox1.Controls.Add(Me.MrgEsqTextBox)
        Me.GroupBox1.Controls.Add(Me.MrgBotTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(67, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(199, 121)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Margens"
        '
        'MrgTopTextBox
        '
        Me.MrgTopTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "MrgTop", True))
        Me.MrgTopTextBox.Location = New System.Drawing.Point(74, 23)
        Me.MrgTopTextBox.Name = "MrgTopTextBox"
        Me.MrgTopTextBox.ReadOnly = True
        Me.MrgTopTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgTopTextBox.TabIndex = 7
        '
        'MrgDirTextBox
        '
        Me.MrgDirTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "MrgDir", True))
        Me.MrgDirTextBox.Location = New System.Drawing.Point(107, 54)
        Me.MrgDirTextBox.Name = "MrgDirTextBox"
        Me.MrgDirTextBox.ReadOnly = True
        Me.MrgDirTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgDirTextBox.TabIndex = 13
        '
        'MrgEsqTextBox
        '
        Me.MrgEsqTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "MrgEsq", True))
        Me.MrgEsqTextBox.Location = New System.Drawing.Point(39, 54)
        Me.MrgEsqTextBox.Name = "MrgEsqTextBox"
        Me.MrgEsqTextBox.ReadOnly = True
        Me.MrgEsqTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgEsqTextBox.TabIndex = 11
        '
        'MrgBotTextBox
        '
        Me.MrgBotTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "MrgBot", True))
        Me.MrgBotTextBox.Location = New System.Drawing.Point(74, 86)
        Me.MrgBotTextBox.Name = "MrgBotTextBox"
        Me.MrgBotTextBox.ReadOnly = True
        Me.MrgBotTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgBotTextBox.TabIndex = 9
        '
        'DiametroTextBox
        '
        Me.DiametroTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "Diametro", True))
        Me.DiametroTextBox.Location = New System.Drawing.Point(91, 20)
        Me.DiametroTextBox.Name = "DiametroTextBox"
        Me.DiametroTextBox.ReadOnly = True
        Me.DiametroTextBox.Size = New System.Drawing.Size(54, 20)
        Me.DiametroTextBox.TabIndex = 15
        '
        'RaioTextBox
        '
        Me.RaioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "Raio", True))
        Me.RaioTextBox.Location = New System.Drawing.Point(248, 20)
        Me.RaioTextBox.Name = "RaioTextBox"
        Me.RaioTextBox.ReadOnly = True
        Me.RaioTextBox.Size = New System.Drawing.Size(54, 20)
        Me.RaioTextBox.TabIndex = 17
        '
        'AlturaTextBox
        '
        Me.AlturaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "Altura", True))
        Me.AlturaTextBox.Location = New System.Drawing.Point(248, 46)
        Me.AlturaTextBox.Name = "AlturaTextBox"
        Me.AlturaTextBox.ReadOnly = True
        Me.AlturaTextBox.Size = New System.Drawing.Size(54, 20)
        Me.AlturaTextBox.TabIndex = 19
        '
        'AltEsqTextBox
        '
        Me.AltEsqTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "AltEsq", True))
        Me.AltEsqTextBox.Location = New System.Drawing.Point(108, 72)
        Me.AltEsqTextBox.Name = "AltEsqTextBox"
        Me.AltEsqTextBox.ReadOnly = True
        Me.AltEsqTextBox.Size = New System.Drawing.Size(54, 20)
        Me.AltEsqTextBox.TabIndex = 21
        '
        'AltDirTextBox
        '
        Me.AltDirTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "AltDir", True))
        Me.AltDirTextBox.Location = New System.Drawing.Point(108, 98)
        Me.AltDirTextBox.Name = "AltDirTextBox"
        Me.AltDirTextBox.ReadOnly = True
        Me.AltDirTextBox.Size = New System.Drawing.Size(54, 20)
        Me.AltDirTextBox.TabIndex = 23
        '
        'BaseTextBox
        '
        Me.BaseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "Base", True))
        Me.BaseTextBox.Location = New System.Drawing.Point(91, 46)
        Me.BaseTextBox.Name = "BaseTextBox"
        Me.BaseTextBox.ReadOnly = True
        Me.BaseTextBox.Size = New System.Drawing.Size(54, 20)
        Me.BaseTextBox.TabIndex = 25
        '
        'AnguloEntTextBox
        '
        Me.AnguloEntTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "AnguloEnt", True))
        Me.AnguloEntTextBox.Location = New System.Drawing.Point(263, 72)
        Me.AnguloEntTextBox.Name = "AnguloEntTextBox"
        Me.AnguloEntTextBox.ReadOnly = True
        Me.AnguloEntTextBox.Size = New System.Drawing.Size(54, 20)
        Me.AnguloEntTextBox.TabIndex = 27
        '
        'AnguloSaiTextBox
        '
        Me.AnguloSaiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TABELA_MOLDES_CBBindingSource, "AnguloSai", True))
        Me.AnguloSaiTextBox.Location = New System.Drawing.Point(263, 98)
        Me.AnguloSaiTextBox.Name = "AnguloSaiTextBox"
        Me.AnguloSaiTextBox.ReadOnly = True
        Me.AnguloSaiTextBox.Size = New System.Drawing.Size(54, 20)
        Me.AnguloSaiTextBox.TabIndex = 29
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = Nothing
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(46, 623)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FormaToolStripMenuItem, Me.ParamétricosToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.add
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(43, 36)
        Me.ToolStripDropDownButton1.Text = "Adicionar Molde"
        '
        'FormaToolStripMenuItem
        '
        Me.FormaToolStripMenuItem.Image = My.Resources.Resources.no3D
        Me.FormaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FormaToolStripMenuItem.Name = "FormaToolStripMenuItem"
        Me.FormaToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FormaToolStripMenuItem.Text = "Forma"
        '
        'ParamétricosToolStripMenuItem
        '
        Me.ParamétricosToolStripMenuItem.Image = My.Resources.Resources.view_orientation
        Me.ParamétricosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParamétricosToolStripMenuItem.Name = "ParamétricosToolStripMenuItem"
        Me.ParamétricosToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ParamétricosToolStripMenuItem.Text = "Paramétricos"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.reload
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(43, 36)
        Me.ToolStripButton2.Text = "Actualizar Tabela"
        '
        'TABELA_MOLDES_CBTableAdapter
        '
        Me.TABELA_MOLDES_CBTableAdapter.ClearBeforeFill = True
        '
        'Pick_Molde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(704, 623)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Pick_Molde"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolher Molde"
        CType(Me.TABELA_MOLDES_CBDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TABELA_MOLDES_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DGSMoldes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataSet As Brirobex.BrirobexDataset
    Friend WithEvents TABELA_MOLDES_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TABELA_MOLDES_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.TABELA_MOLDES_CBTableAdapter
    Friend WithEvents TABELA_MOLDES_CBDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MrgTopTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MrgDirTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MrgEsqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MrgBotTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DiametroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RaioTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlturaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AltEsqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AltDirTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BaseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AnguloEntTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AnguloSaiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LblAltura As System.Windows.Forms.Label
    Friend WithEvents LblLargura As System.Windows.Forms.Label
    Friend WithEvents Codigo_Auto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodForma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGSMoldes As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents FormaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParamétricosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
End Class
