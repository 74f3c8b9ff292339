Partial Class Tabela_Formas
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DiametroLabel As System.Windows.Forms.Label
        Dim RaioLabel As System.Windows.Forms.Label
        Dim AnguloEntLabel As System.Windows.Forms.Label
        Dim AnguloSaiLabel As System.Windows.Forms.Label
        Dim Codigo_AutoLabel2 As System.Windows.Forms.Label
        Dim CodigoLabel3 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim BaseLabel As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.AltEsqLabel = New System.Windows.Forms.Label()
        Me.AltDirLabel = New System.Windows.Forms.Label()
        Me.DataRepeater1 = New Microsoft.VisualBasic.PowerPacks.DataRepeater()
        Me.DescricaoLabel1 = New System.Windows.Forms.Label()
        Me.MOLDES_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.ImagemPictureBox = New System.Windows.Forms.PictureBox()
        Me.DataRepeater2 = New Microsoft.VisualBasic.PowerPacks.DataRepeater()
        Me.CamposLabel1 = New System.Windows.Forms.Label()
        Me.MOLDES_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DescricaoLabel2 = New System.Windows.Forms.Label()
        Me.ImagemPictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Codigo_AutoLabel1 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Btnok = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.MrgTopTextBox = New System.Windows.Forms.TextBox()
        Me.MrgDirTextBox = New System.Windows.Forms.TextBox()
        Me.MrgEsqTextBox = New System.Windows.Forms.TextBox()
        Me.MrgBotTextBox = New System.Windows.Forms.TextBox()
        Me.DiametroTextBox = New System.Windows.Forms.TextBox()
        Me.RaioTextBox = New System.Windows.Forms.TextBox()
        Me.AltEsqTextBox = New System.Windows.Forms.TextBox()
        Me.AltDirTextBox = New System.Windows.Forms.TextBox()
        Me.AnguloEntTextBox = New System.Windows.Forms.TextBox()
        Me.AnguloSaiTextBox = New System.Windows.Forms.TextBox()
        Me.Codigo_AutoTextBox6 = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox5 = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.LblLargura = New System.Windows.Forms.Label()
        Me.LblAltura = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MOLDES_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.MOLDES_CBTableAdapter()
        Me.MOLDES_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.MOLDES_LNTableAdapter()
        Me.AlturaTextBox = New System.Windows.Forms.TextBox()
        Me.BaseTextBox = New System.Windows.Forms.TextBox()
        Me.FlechaTextBox = New System.Windows.Forms.TextBox()
        Me.DGSMoldes = New System.Windows.Forms.DataGridView()
        Me.CodForma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CrdX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CrdY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataRepeater3 = New Microsoft.VisualBasic.PowerPacks.DataRepeater()
        Me.DescricaoLabel3 = New System.Windows.Forms.Label()
        Me.SUB_MOLDESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ImagemPictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SUB_MOLDESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.SUB_MOLDESTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnCancelarSM = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnGravar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_X = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Y = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtDiametro = New System.Windows.Forms.TextBox()
        DiametroLabel = New System.Windows.Forms.Label()
        RaioLabel = New System.Windows.Forms.Label()
        AnguloEntLabel = New System.Windows.Forms.Label()
        AnguloSaiLabel = New System.Windows.Forms.Label()
        Codigo_AutoLabel2 = New System.Windows.Forms.Label()
        CodigoLabel3 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        BaseLabel = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Me.DataRepeater1.ItemTemplate.SuspendLayout()
        Me.DataRepeater1.SuspendLayout()
        CType(Me.MOLDES_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagemPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataRepeater2.ItemTemplate.SuspendLayout()
        Me.DataRepeater2.SuspendLayout()
        CType(Me.MOLDES_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagemPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGSMoldes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataRepeater3.ItemTemplate.SuspendLayout()
        Me.DataRepeater3.SuspendLayout()
        CType(Me.SUB_MOLDESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagemPictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DiametroLabel
        '
        DiametroLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DiametroLabel.AutoSize = True
        DiametroLabel.BackColor = System.Drawing.Color.Transparent
        DiametroLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        DiametroLabel.Location = New System.Drawing.Point(7, 12)
        DiametroLabel.Name = "DiametroLabel"
        DiametroLabel.Size = New System.Drawing.Size(52, 13)
        DiametroLabel.TabIndex = 56
        DiametroLabel.Text = "Diametro:"
        '
        'RaioLabel
        '
        RaioLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        RaioLabel.AutoSize = True
        RaioLabel.BackColor = System.Drawing.Color.Transparent
        RaioLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        RaioLabel.Location = New System.Drawing.Point(171, 8)
        RaioLabel.Name = "RaioLabel"
        RaioLabel.Size = New System.Drawing.Size(32, 13)
        RaioLabel.TabIndex = 58
        RaioLabel.Text = "Raio:"
        '
        'AnguloEntLabel
        '
        AnguloEntLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        AnguloEntLabel.AutoSize = True
        AnguloEntLabel.BackColor = System.Drawing.Color.Transparent
        AnguloEntLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        AnguloEntLabel.Location = New System.Drawing.Point(7, 85)
        AnguloEntLabel.Name = "AnguloEntLabel"
        AnguloEntLabel.Size = New System.Drawing.Size(86, 13)
        AnguloEntLabel.TabIndex = 66
        AnguloEntLabel.Text = "Angulo Entrada :"
        '
        'AnguloSaiLabel
        '
        AnguloSaiLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        AnguloSaiLabel.AutoSize = True
        AnguloSaiLabel.BackColor = System.Drawing.Color.Transparent
        AnguloSaiLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        AnguloSaiLabel.Location = New System.Drawing.Point(171, 86)
        AnguloSaiLabel.Name = "AnguloSaiLabel"
        AnguloSaiLabel.Size = New System.Drawing.Size(76, 13)
        AnguloSaiLabel.TabIndex = 68
        AnguloSaiLabel.Text = "Angulo Saida :"
        '
        'Codigo_AutoLabel2
        '
        Codigo_AutoLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Codigo_AutoLabel2.AutoSize = True
        Codigo_AutoLabel2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Codigo_AutoLabel2.Location = New System.Drawing.Point(638, 247)
        Codigo_AutoLabel2.Name = "Codigo_AutoLabel2"
        Codigo_AutoLabel2.Size = New System.Drawing.Size(68, 13)
        Codigo_AutoLabel2.TabIndex = 52
        Codigo_AutoLabel2.Text = "Codigo Auto:"
        '
        'CodigoLabel3
        '
        CodigoLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CodigoLabel3.AutoSize = True
        CodigoLabel3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CodigoLabel3.Location = New System.Drawing.Point(638, 244)
        CodigoLabel3.Name = "CodigoLabel3"
        CodigoLabel3.Size = New System.Drawing.Size(43, 13)
        CodigoLabel3.TabIndex = 54
        CodigoLabel3.Text = "Codigo:"
        '
        'Label3
        '
        Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label3.Location = New System.Drawing.Point(171, 34)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(37, 13)
        Label3.TabIndex = 82
        Label3.Text = "Altura:"
        '
        'BaseLabel
        '
        BaseLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BaseLabel.AutoSize = True
        BaseLabel.BackColor = System.Drawing.Color.Transparent
        BaseLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        BaseLabel.Location = New System.Drawing.Point(7, 34)
        BaseLabel.Name = "BaseLabel"
        BaseLabel.Size = New System.Drawing.Size(34, 13)
        BaseLabel.TabIndex = 80
        BaseLabel.Text = "Base:"
        '
        'Label4
        '
        Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label4.AutoSize = True
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label4.Location = New System.Drawing.Point(171, 112)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(45, 13)
        Label4.TabIndex = 84
        Label4.Text = "Flecha :"
        '
        'AltEsqLabel
        '
        Me.AltEsqLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AltEsqLabel.AutoSize = True
        Me.AltEsqLabel.BackColor = System.Drawing.Color.Transparent
        Me.AltEsqLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AltEsqLabel.Location = New System.Drawing.Point(7, 61)
        Me.AltEsqLabel.Name = "AltEsqLabel"
        Me.AltEsqLabel.Size = New System.Drawing.Size(58, 13)
        Me.AltEsqLabel.TabIndex = 60
        Me.AltEsqLabel.Text = "Altura Esq:"
        '
        'AltDirLabel
        '
        Me.AltDirLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AltDirLabel.AutoSize = True
        Me.AltDirLabel.BackColor = System.Drawing.Color.Transparent
        Me.AltDirLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AltDirLabel.Location = New System.Drawing.Point(171, 60)
        Me.AltDirLabel.Name = "AltDirLabel"
        Me.AltDirLabel.Size = New System.Drawing.Size(53, 13)
        Me.AltDirLabel.TabIndex = 62
        Me.AltDirLabel.Text = "Altura Dir:"
        '
        'DataRepeater1
        '
        Me.DataRepeater1.AllowUserToAddItems = False
        Me.DataRepeater1.AllowUserToDeleteItems = False
        Me.DataRepeater1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataRepeater1.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'DataRepeater1.ItemTemplate
        '
        Me.DataRepeater1.ItemTemplate.Controls.Add(Me.DescricaoLabel1)
        Me.DataRepeater1.ItemTemplate.Controls.Add(Me.ImagemPictureBox)
        Me.DataRepeater1.ItemTemplate.Size = New System.Drawing.Size(103, 117)
        Me.DataRepeater1.LayoutStyle = Microsoft.VisualBasic.PowerPacks.DataRepeaterLayoutStyles.Horizontal
        Me.DataRepeater1.Location = New System.Drawing.Point(10, 12)
        Me.DataRepeater1.Name = "DataRepeater1"
        Me.DataRepeater1.SelectionColor = System.Drawing.Color.LimeGreen
        Me.DataRepeater1.Size = New System.Drawing.Size(602, 125)
        Me.DataRepeater1.TabIndex = 0
        Me.DataRepeater1.Text = "DataRepeater1"
        '
        'DescricaoLabel1
        '
        Me.DescricaoLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MOLDES_CBBindingSource, "Descricao", True))
        Me.DescricaoLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoLabel1.Location = New System.Drawing.Point(-1, 65)
        Me.DescricaoLabel1.Name = "DescricaoLabel1"
        Me.DescricaoLabel1.Size = New System.Drawing.Size(101, 16)
        Me.DescricaoLabel1.TabIndex = 2
        Me.DescricaoLabel1.Text = "Descrição"
        Me.DescricaoLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MOLDES_CBBindingSource
        '
        Me.MOLDES_CBBindingSource.DataMember = "MOLDES_CB"
        Me.MOLDES_CBBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ImagemPictureBox
        '
        Me.ImagemPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.MOLDES_CBBindingSource, "Imagem", True))
        Me.ImagemPictureBox.Location = New System.Drawing.Point(10, 3)
        Me.ImagemPictureBox.Name = "ImagemPictureBox"
        Me.ImagemPictureBox.Size = New System.Drawing.Size(82, 50)
        Me.ImagemPictureBox.TabIndex = 1
        Me.ImagemPictureBox.TabStop = False
        '
        'DataRepeater2
        '
        Me.DataRepeater2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataRepeater2.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'DataRepeater2.ItemTemplate
        '
        Me.DataRepeater2.ItemTemplate.Controls.Add(Me.CamposLabel1)
        Me.DataRepeater2.ItemTemplate.Controls.Add(Me.DescricaoLabel2)
        Me.DataRepeater2.ItemTemplate.Controls.Add(Me.ImagemPictureBox1)
        Me.DataRepeater2.ItemTemplate.Controls.Add(Me.Codigo_AutoLabel1)
        Me.DataRepeater2.ItemTemplate.Size = New System.Drawing.Size(158, 128)
        Me.DataRepeater2.LayoutStyle = Microsoft.VisualBasic.PowerPacks.DataRepeaterLayoutStyles.Horizontal
        Me.DataRepeater2.Location = New System.Drawing.Point(10, 143)
        Me.DataRepeater2.Name = "DataRepeater2"
        Me.DataRepeater2.SelectionColor = System.Drawing.Color.LimeGreen
        Me.DataRepeater2.Size = New System.Drawing.Size(602, 136)
        Me.DataRepeater2.TabIndex = 2
        Me.DataRepeater2.Text = "DataRepeater2"
        '
        'CamposLabel1
        '
        Me.CamposLabel1.AutoSize = True
        Me.CamposLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MOLDES_LNBindingSource, "Campos", True))
        Me.CamposLabel1.Location = New System.Drawing.Point(3, 116)
        Me.CamposLabel1.Name = "CamposLabel1"
        Me.CamposLabel1.Size = New System.Drawing.Size(45, 13)
        Me.CamposLabel1.TabIndex = 3
        Me.CamposLabel1.Text = "Campos"
        Me.CamposLabel1.Visible = False
        '
        'MOLDES_LNBindingSource
        '
        Me.MOLDES_LNBindingSource.DataMember = "FK__MOLDES_LN__Codig__0DC4E6A0"
        Me.MOLDES_LNBindingSource.DataSource = Me.MOLDES_CBBindingSource
        '
        'DescricaoLabel2
        '
        Me.DescricaoLabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MOLDES_LNBindingSource, "Descricao", True))
        Me.DescricaoLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoLabel2.Location = New System.Drawing.Point(-1, 77)
        Me.DescricaoLabel2.Name = "DescricaoLabel2"
        Me.DescricaoLabel2.Size = New System.Drawing.Size(156, 16)
        Me.DescricaoLabel2.TabIndex = 2
        Me.DescricaoLabel2.Text = "Descrição"
        Me.DescricaoLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImagemPictureBox1
        '
        Me.ImagemPictureBox1.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.MOLDES_LNBindingSource, "Imagem", True))
        Me.ImagemPictureBox1.Location = New System.Drawing.Point(20, 3)
        Me.ImagemPictureBox1.Name = "ImagemPictureBox1"
        Me.ImagemPictureBox1.Size = New System.Drawing.Size(111, 70)
        Me.ImagemPictureBox1.TabIndex = 1
        Me.ImagemPictureBox1.TabStop = False
        '
        'Codigo_AutoLabel1
        '
        Me.Codigo_AutoLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MOLDES_LNBindingSource, "Codigo_Auto", True))
        Me.Codigo_AutoLabel1.Location = New System.Drawing.Point(3, 0)
        Me.Codigo_AutoLabel1.Name = "Codigo_AutoLabel1"
        Me.Codigo_AutoLabel1.Size = New System.Drawing.Size(100, 23)
        Me.Codigo_AutoLabel1.TabIndex = 4
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button12.Location = New System.Drawing.Point(170, 285)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(66, 22)
        Me.Button12.TabIndex = 51
        Me.Button12.Text = "&Cancelar"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Btnok
        '
        Me.Btnok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btnok.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btnok.Location = New System.Drawing.Point(98, 285)
        Me.Btnok.Name = "Btnok"
        Me.Btnok.Size = New System.Drawing.Size(66, 22)
        Me.Btnok.TabIndex = 50
        Me.Btnok.Text = "&Ok"
        Me.Btnok.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.MrgTopTextBox)
        Me.GroupBox4.Controls.Add(Me.MrgDirTextBox)
        Me.GroupBox4.Controls.Add(Me.MrgEsqTextBox)
        Me.GroupBox4.Controls.Add(Me.MrgBotTextBox)
        Me.GroupBox4.Location = New System.Drawing.Point(64, 153)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 104)
        Me.GroupBox4.TabIndex = 70
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Margens"
        '
        'MrgTopTextBox
        '
        Me.MrgTopTextBox.Location = New System.Drawing.Point(81, 25)
        Me.MrgTopTextBox.Name = "MrgTopTextBox"
        Me.MrgTopTextBox.ReadOnly = True
        Me.MrgTopTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgTopTextBox.TabIndex = 7
        Me.MrgTopTextBox.Text = "0"
        Me.MrgTopTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MrgDirTextBox
        '
        Me.MrgDirTextBox.Location = New System.Drawing.Point(118, 51)
        Me.MrgDirTextBox.Name = "MrgDirTextBox"
        Me.MrgDirTextBox.ReadOnly = True
        Me.MrgDirTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgDirTextBox.TabIndex = 13
        Me.MrgDirTextBox.Text = "0"
        Me.MrgDirTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MrgEsqTextBox
        '
        Me.MrgEsqTextBox.Location = New System.Drawing.Point(46, 51)
        Me.MrgEsqTextBox.Name = "MrgEsqTextBox"
        Me.MrgEsqTextBox.ReadOnly = True
        Me.MrgEsqTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgEsqTextBox.TabIndex = 11
        Me.MrgEsqTextBox.Text = "0"
        Me.MrgEsqTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MrgBotTextBox
        '
        Me.MrgBotTextBox.Location = New System.Drawing.Point(81, 77)
        Me.MrgBotTextBox.Name = "MrgBotTextBox"
        Me.MrgBotTextBox.ReadOnly = True
        Me.MrgBotTextBox.Size = New System.Drawing.Size(54, 20)
        Me.MrgBotTextBox.TabIndex = 9
        Me.MrgBotTextBox.Text = "0"
        Me.MrgBotTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DiametroTextBox
        '
        Me.DiametroTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiametroTextBox.Location = New System.Drawing.Point(95, 6)
        Me.DiametroTextBox.Name = "DiametroTextBox"
        Me.DiametroTextBox.ReadOnly = True
        Me.DiametroTextBox.Size = New System.Drawing.Size(61, 20)
        Me.DiametroTextBox.TabIndex = 57
        Me.DiametroTextBox.Text = "0"
        Me.DiametroTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RaioTextBox
        '
        Me.RaioTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RaioTextBox.Location = New System.Drawing.Point(253, 5)
        Me.RaioTextBox.Name = "RaioTextBox"
        Me.RaioTextBox.ReadOnly = True
        Me.RaioTextBox.Size = New System.Drawing.Size(61, 20)
        Me.RaioTextBox.TabIndex = 59
        Me.RaioTextBox.Text = "0"
        Me.RaioTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AltEsqTextBox
        '
        Me.AltEsqTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AltEsqTextBox.Location = New System.Drawing.Point(95, 58)
        Me.AltEsqTextBox.Name = "AltEsqTextBox"
        Me.AltEsqTextBox.ReadOnly = True
        Me.AltEsqTextBox.Size = New System.Drawing.Size(61, 20)
        Me.AltEsqTextBox.TabIndex = 61
        Me.AltEsqTextBox.Text = "0"
        Me.AltEsqTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AltDirTextBox
        '
        Me.AltDirTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AltDirTextBox.Location = New System.Drawing.Point(253, 57)
        Me.AltDirTextBox.Name = "AltDirTextBox"
        Me.AltDirTextBox.ReadOnly = True
        Me.AltDirTextBox.Size = New System.Drawing.Size(61, 20)
        Me.AltDirTextBox.TabIndex = 63
        Me.AltDirTextBox.Text = "0"
        Me.AltDirTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AnguloEntTextBox
        '
        Me.AnguloEntTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnguloEntTextBox.Location = New System.Drawing.Point(95, 82)
        Me.AnguloEntTextBox.Name = "AnguloEntTextBox"
        Me.AnguloEntTextBox.ReadOnly = True
        Me.AnguloEntTextBox.Size = New System.Drawing.Size(61, 20)
        Me.AnguloEntTextBox.TabIndex = 67
        Me.AnguloEntTextBox.Text = "0"
        Me.AnguloEntTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AnguloSaiTextBox
        '
        Me.AnguloSaiTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnguloSaiTextBox.Location = New System.Drawing.Point(253, 83)
        Me.AnguloSaiTextBox.Name = "AnguloSaiTextBox"
        Me.AnguloSaiTextBox.ReadOnly = True
        Me.AnguloSaiTextBox.Size = New System.Drawing.Size(61, 20)
        Me.AnguloSaiTextBox.TabIndex = 69
        Me.AnguloSaiTextBox.Text = "0"
        Me.AnguloSaiTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Codigo_AutoTextBox6
        '
        Me.Codigo_AutoTextBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Codigo_AutoTextBox6.Location = New System.Drawing.Point(691, 247)
        Me.Codigo_AutoTextBox6.Name = "Codigo_AutoTextBox6"
        Me.Codigo_AutoTextBox6.Size = New System.Drawing.Size(100, 20)
        Me.Codigo_AutoTextBox6.TabIndex = 53
        '
        'CodigoTextBox5
        '
        Me.CodigoTextBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodigoTextBox5.Location = New System.Drawing.Point(691, 241)
        Me.CodigoTextBox5.Name = "CodigoTextBox5"
        Me.CodigoTextBox5.Size = New System.Drawing.Size(100, 20)
        Me.CodigoTextBox5.TabIndex = 55
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.Transparent
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(12, 288)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(600, 321)
        Me.Picture1.TabIndex = 71
        Me.Picture1.TabStop = False
        '
        'LblLargura
        '
        Me.LblLargura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLargura.AutoSize = True
        Me.LblLargura.BackColor = System.Drawing.Color.Transparent
        Me.LblLargura.Location = New System.Drawing.Point(61, 116)
        Me.LblLargura.Name = "LblLargura"
        Me.LblLargura.Size = New System.Drawing.Size(13, 13)
        Me.LblLargura.TabIndex = 73
        Me.LblLargura.Text = "0"
        Me.LblLargura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAltura
        '
        Me.LblAltura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAltura.AutoSize = True
        Me.LblAltura.BackColor = System.Drawing.Color.Transparent
        Me.LblAltura.Location = New System.Drawing.Point(108, 116)
        Me.LblAltura.Name = "LblAltura"
        Me.LblAltura.Size = New System.Drawing.Size(13, 13)
        Me.LblAltura.TabIndex = 74
        Me.LblAltura.Text = "0"
        Me.LblAltura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(95, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 13)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "x"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Primitivo :"
        '
        'MOLDES_CBTableAdapter
        '
        Me.MOLDES_CBTableAdapter.ClearBeforeFill = True
        '
        'MOLDES_LNTableAdapter
        '
        Me.MOLDES_LNTableAdapter.ClearBeforeFill = True
        '
        'AlturaTextBox
        '
        Me.AlturaTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlturaTextBox.Location = New System.Drawing.Point(253, 31)
        Me.AlturaTextBox.Name = "AlturaTextBox"
        Me.AlturaTextBox.ReadOnly = True
        Me.AlturaTextBox.Size = New System.Drawing.Size(61, 20)
        Me.AlturaTextBox.TabIndex = 83
        Me.AlturaTextBox.Text = "0"
        Me.AlturaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BaseTextBox
        '
        Me.BaseTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BaseTextBox.Location = New System.Drawing.Point(95, 31)
        Me.BaseTextBox.Name = "BaseTextBox"
        Me.BaseTextBox.ReadOnly = True
        Me.BaseTextBox.Size = New System.Drawing.Size(61, 20)
        Me.BaseTextBox.TabIndex = 81
        Me.BaseTextBox.Text = "0"
        Me.BaseTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FlechaTextBox
        '
        Me.FlechaTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlechaTextBox.Location = New System.Drawing.Point(253, 109)
        Me.FlechaTextBox.Name = "FlechaTextBox"
        Me.FlechaTextBox.ReadOnly = True
        Me.FlechaTextBox.Size = New System.Drawing.Size(61, 20)
        Me.FlechaTextBox.TabIndex = 85
        Me.FlechaTextBox.Text = "0"
        Me.FlechaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DGSMoldes
        '
        Me.DGSMoldes.AllowUserToAddRows = False
        Me.DGSMoldes.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Beige
        Me.DGSMoldes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGSMoldes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGSMoldes.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGSMoldes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGSMoldes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodForma, Me.Descricao, Me.CrdX, Me.CrdY, Me.Diametro})
        Me.DGSMoldes.Location = New System.Drawing.Point(618, 159)
        Me.DGSMoldes.Name = "DGSMoldes"
        Me.DGSMoldes.ReadOnly = True
        Me.DGSMoldes.RowHeadersVisible = False
        Me.DGSMoldes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGSMoldes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGSMoldes.Size = New System.Drawing.Size(307, 120)
        Me.DGSMoldes.TabIndex = 86
        '
        'CodForma
        '
        Me.CodForma.HeaderText = "CodForma"
        Me.CodForma.Name = "CodForma"
        Me.CodForma.ReadOnly = True
        Me.CodForma.Visible = False
        '
        'Descricao
        '
        Me.Descricao.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descricao.HeaderText = "Descrição"
        Me.Descricao.Name = "Descricao"
        Me.Descricao.ReadOnly = True
        '
        'CrdX
        '
        Me.CrdX.HeaderText = "X"
        Me.CrdX.Name = "CrdX"
        Me.CrdX.ReadOnly = True
        Me.CrdX.Width = 50
        '
        'CrdY
        '
        Me.CrdY.HeaderText = "Y"
        Me.CrdY.Name = "CrdY"
        Me.CrdY.ReadOnly = True
        Me.CrdY.Width = 50
        '
        'Diametro
        '
        Me.Diametro.HeaderText = "Diam."
        Me.Diametro.Name = "Diametro"
        Me.Diametro.ReadOnly = True
        Me.Diametro.Width = 50
        '
        'DataRepeater3
        '
        Me.DataRepeater3.AllowUserToAddItems = False
        Me.DataRepeater3.AllowUserToDeleteItems = False
        Me.DataRepeater3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'DataRepeater3.ItemTemplate
        '
        Me.DataRepeater3.ItemTemplate.Controls.Add(Me.DescricaoLabel3)
        Me.DataRepeater3.ItemTemplate.Controls.Add(Me.ImagemPictureBox2)
        Me.DataRepeater3.ItemTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataRepeater3.ItemTemplate.Size = New System.Drawing.Size(153, 130)
        Me.DataRepeater3.LayoutStyle = Microsoft.VisualBasic.PowerPacks.DataRepeaterLayoutStyles.Horizontal
        Me.DataRepeater3.Location = New System.Drawing.Point(618, 12)
        Me.DataRepeater3.Name = "DataRepeater3"
        Me.DataRepeater3.SelectionColor = System.Drawing.Color.LimeGreen
        Me.DataRepeater3.Size = New System.Drawing.Size(307, 138)
        Me.DataRepeater3.TabIndex = 87
        Me.DataRepeater3.Text = "DataRepeater3"
        '
        'DescricaoLabel3
        '
        Me.DescricaoLabel3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SUB_MOLDESBindingSource, "Descricao", True))
        Me.DescricaoLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoLabel3.Location = New System.Drawing.Point(1, 84)
        Me.DescricaoLabel3.Name = "DescricaoLabel3"
        Me.DescricaoLabel3.Size = New System.Drawing.Size(147, 19)
        Me.DescricaoLabel3.TabIndex = 2
        Me.DescricaoLabel3.Text = "Descrição"
        Me.DescricaoLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SUB_MOLDESBindingSource
        '
        Me.SUB_MOLDESBindingSource.DataMember = "SUB_MOLDES"
        Me.SUB_MOLDESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'ImagemPictureBox2
        '
        Me.ImagemPictureBox2.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.SUB_MOLDESBindingSource, "Imagem", True))
        Me.ImagemPictureBox2.Location = New System.Drawing.Point(19, 9)
        Me.ImagemPictureBox2.Name = "ImagemPictureBox2"
        Me.ImagemPictureBox2.Size = New System.Drawing.Size(111, 70)
        Me.ImagemPictureBox2.TabIndex = 1
        Me.ImagemPictureBox2.TabStop = False
        '
        'SUB_MOLDESTableAdapter
        '
        Me.SUB_MOLDESTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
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
        Me.TableAdapterManager.MOLDES_CBTableAdapter = Me.MOLDES_CBTableAdapter
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Me.MOLDES_LNTableAdapter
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
        Me.TableAdapterManager.RECIBOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_LNTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.SheetInfoTableAdapter = Nothing
        Me.TableAdapterManager.SMSSTableAdapter = Nothing
        Me.TableAdapterManager.SUB_MOLDESTableAdapter = Me.SUB_MOLDESTableAdapter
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.Btnok)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.AlturaTextBox)
        Me.Panel1.Controls.Add(Me.FlechaTextBox)
        Me.Panel1.Controls.Add(BaseLabel)
        Me.Panel1.Controls.Add(Me.LblLargura)
        Me.Panel1.Controls.Add(Me.BaseTextBox)
        Me.Panel1.Controls.Add(Me.LblAltura)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(DiametroLabel)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.DiametroTextBox)
        Me.Panel1.Controls.Add(Me.AnguloSaiTextBox)
        Me.Panel1.Controls.Add(RaioLabel)
        Me.Panel1.Controls.Add(AnguloSaiLabel)
        Me.Panel1.Controls.Add(Me.RaioTextBox)
        Me.Panel1.Controls.Add(Me.AnguloEntTextBox)
        Me.Panel1.Controls.Add(Me.AltEsqLabel)
        Me.Panel1.Controls.Add(AnguloEntLabel)
        Me.Panel1.Controls.Add(Me.AltEsqTextBox)
        Me.Panel1.Controls.Add(Me.AltDirTextBox)
        Me.Panel1.Controls.Add(Me.AltDirLabel)
        Me.Panel1.Location = New System.Drawing.Point(611, 288)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(322, 320)
        Me.Panel1.TabIndex = 88
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(614, 291)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(319, 269)
        Me.Panel2.TabIndex = 88
        Me.Panel2.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(68, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 93
        Me.Label9.Text = "0"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(115, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 94
        Me.Label10.Text = "0"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(102, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 13)
        Me.Label11.TabIndex = 95
        Me.Label11.Text = "x"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(15, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 96
        Me.Label12.Text = "Primitivo :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.BtnCancelarSM)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btnGravar)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Txt_X)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Txt_Y)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtDiametro)
        Me.GroupBox1.Location = New System.Drawing.Point(8, -30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 162)
        Me.GroupBox1.TabIndex = 92
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Molde Paramétrico"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = My.Resources.Resources.vv1
        Me.PictureBox2.Location = New System.Drawing.Point(174, 54)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.TabIndex = 93
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.Resources.vh1
        Me.PictureBox1.Location = New System.Drawing.Point(174, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox1.TabIndex = 92
        Me.PictureBox1.TabStop = False
        '
        'BtnCancelarSM
        '
        Me.BtnCancelarSM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCancelarSM.Location = New System.Drawing.Point(219, 123)
        Me.BtnCancelarSM.Name = "BtnCancelarSM"
        Me.BtnCancelarSM.Size = New System.Drawing.Size(66, 22)
        Me.BtnCancelarSM.TabIndex = 87
        Me.BtnCancelarSM.Text = "Ca&ncelar"
        Me.BtnCancelarSM.UseVisualStyleBackColor = True
        Me.BtnCancelarSM.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(172, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "mm"
        '
        'btnGravar
        '
        Me.btnGravar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGravar.Location = New System.Drawing.Point(146, 123)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(66, 22)
        Me.btnGravar.TabIndex = 86
        Me.btnGravar.Text = "&Gravar"
        Me.btnGravar.UseVisualStyleBackColor = True
        Me.btnGravar.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 90
        Me.Label7.Text = "Diametro :"
        '
        'Txt_X
        '
        Me.Txt_X.Enabled = False
        Me.Txt_X.Location = New System.Drawing.Point(69, 25)
        Me.Txt_X.Name = "Txt_X"
        Me.Txt_X.Size = New System.Drawing.Size(101, 20)
        Me.Txt_X.TabIndex = 0
        Me.Txt_X.Text = "0"
        Me.Txt_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(44, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Y :"
        '
        'Txt_Y
        '
        Me.Txt_Y.Enabled = False
        Me.Txt_Y.Location = New System.Drawing.Point(70, 54)
        Me.Txt_Y.Name = "Txt_Y"
        Me.Txt_Y.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Y.TabIndex = 1
        Me.Txt_Y.Text = "0"
        Me.Txt_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(44, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 88
        Me.Label5.Text = "X :"
        '
        'TxtDiametro
        '
        Me.TxtDiametro.Enabled = False
        Me.TxtDiametro.Location = New System.Drawing.Point(70, 83)
        Me.TxtDiametro.Name = "TxtDiametro"
        Me.TxtDiametro.Size = New System.Drawing.Size(100, 20)
        Me.TxtDiametro.TabIndex = 2
        Me.TxtDiametro.Text = "0"
        Me.TxtDiametro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tabela_Formas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(934, 620)
        Me.Controls.Add(Me.DataRepeater3)
        Me.Controls.Add(Me.DGSMoldes)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.DataRepeater2)
        Me.Controls.Add(Me.DataRepeater1)
        Me.Controls.Add(Codigo_AutoLabel2)
        Me.Controls.Add(Me.Codigo_AutoTextBox6)
        Me.Controls.Add(CodigoLabel3)
        Me.Controls.Add(Me.CodigoTextBox5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Tabela_Formas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desenhar Molde"
        Me.DataRepeater1.ItemTemplate.ResumeLayout(False)
        Me.DataRepeater1.ResumeLayout(False)
        CType(Me.MOLDES_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagemPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataRepeater2.ItemTemplate.ResumeLayout(False)
        Me.DataRepeater2.ItemTemplate.PerformLayout()
        Me.DataRepeater2.ResumeLayout(False)
        CType(Me.MOLDES_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagemPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGSMoldes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataRepeater3.ItemTemplate.ResumeLayout(False)
        Me.DataRepeater3.ResumeLayout(False)
        CType(Me.SUB_MOLDESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagemPictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
