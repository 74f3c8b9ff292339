<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AgrDimensionais
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Valor_AGLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AgrDimensionais))
        Dim VCaixaLabel As System.Windows.Forms.Label
        Dim VEspessuraLabel As System.Windows.Forms.Label
        Dim VLadoSupLabel As System.Windows.Forms.Label
        Dim VMinLabel As System.Windows.Forms.Label
        Dim VImportLabel As System.Windows.Forms.Label
        Dim MetrosLabel As System.Windows.Forms.Label
        Dim AreaLabel As System.Windows.Forms.Label
        Dim Categ_ProdLabel As System.Windows.Forms.Label
        Dim DescricaoLabel As System.Windows.Forms.Label
        Dim CodigoLabel As System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.VCaixaTextBox = New System.Windows.Forms.TextBox()
        Me.AGDIMENSIONAISBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.VEspessuraTextBox = New System.Windows.Forms.TextBox()
        Me.VLadoSupTextBox = New System.Windows.Forms.TextBox()
        Me.VMinTextBox = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.CATEGORIASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VImportTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AgMinRadioButton = New System.Windows.Forms.RadioButton()
        Me.AgValorRadioButton = New System.Windows.Forms.RadioButton()
        Me.AgPercentRadioButton = New System.Windows.Forms.RadioButton()
        Me.MetrosTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TpLadoSupRadioButton = New System.Windows.Forms.RadioButton()
        Me.TpCaixaArRadioButton = New System.Windows.Forms.RadioButton()
        Me.TpEspessuraSupRadioButton = New System.Windows.Forms.RadioButton()
        Me.TpMtLnrRadioButton = New System.Windows.Forms.RadioButton()
        Me.TpAreaRadioButton = New System.Windows.Forms.RadioButton()
        Me.AreaTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Valor_AGTextBox = New System.Windows.Forms.TextBox()
        Me.Categ_ProdTextBox = New System.Windows.Forms.TextBox()
        Me.DescricaoTextBox = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox = New System.Windows.Forms.TextBox()
        Me.AGDIMENSIONAISTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.AGDIMENSIONAISTableAdapter()
        Me.CATEGORIASTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CATEGORIASTableAdapter()
        Me.AGDIMENSIONAISBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.AGDIMENSIONAISBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Valor_AGLabel = New System.Windows.Forms.Label()
        VCaixaLabel = New System.Windows.Forms.Label()
        VEspessuraLabel = New System.Windows.Forms.Label()
        VLadoSupLabel = New System.Windows.Forms.Label()
        VMinLabel = New System.Windows.Forms.Label()
        VImportLabel = New System.Windows.Forms.Label()
        MetrosLabel = New System.Windows.Forms.Label()
        AreaLabel = New System.Windows.Forms.Label()
        Categ_ProdLabel = New System.Windows.Forms.Label()
        DescricaoLabel = New System.Windows.Forms.Label()
        CodigoLabel = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.AGDIMENSIONAISBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AGDIMENSIONAISBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AGDIMENSIONAISBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'Valor_AGLabel
        '
        resources.ApplyResources(Valor_AGLabel, "Valor_AGLabel")
        Valor_AGLabel.BackColor = System.Drawing.Color.Transparent
        Valor_AGLabel.Name = "Valor_AGLabel"
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        '
        'SplitContainer1.Panel2
        '
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel2.Controls.Add(VCaixaLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.VCaixaTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(VEspessuraLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.VEspessuraTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(VLadoSupLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.VLadoSupTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(VMinLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.VMinTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListBox1)
        Me.SplitContainer1.Panel2.Controls.Add(VImportLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.VImportTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel2.Controls.Add(MetrosLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MetrosTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2.Controls.Add(AreaLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AreaTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Valor_AGLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Valor_AGTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(Categ_ProdLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Categ_ProdTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(DescricaoLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DescricaoTextBox)
        Me.SplitContainer1.Panel2.Controls.Add(CodigoLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CodigoTextBox)
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TreeView1, "TreeView1")
        Me.TreeView1.Name = "TreeView1"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'VCaixaLabel
        '
        resources.ApplyResources(VCaixaLabel, "VCaixaLabel")
        VCaixaLabel.Name = "VCaixaLabel"
        '
        'VCaixaTextBox
        '
        Me.VCaixaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "VCaixa", True))
        resources.ApplyResources(Me.VCaixaTextBox, "VCaixaTextBox")
        Me.VCaixaTextBox.Name = "VCaixaTextBox"
        Me.VCaixaTextBox.ReadOnly = True
        '
        'AGDIMENSIONAISBindingSource
        '
        Me.AGDIMENSIONAISBindingSource.DataMember = "AGDIMENSIONAIS"
        Me.AGDIMENSIONAISBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VEspessuraLabel
        '
        resources.ApplyResources(VEspessuraLabel, "VEspessuraLabel")
        VEspessuraLabel.Name = "VEspessuraLabel"
        '
        'VEspessuraTextBox
        '
        Me.VEspessuraTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "VEspessura", True))
        resources.ApplyResources(Me.VEspessuraTextBox, "VEspessuraTextBox")
        Me.VEspessuraTextBox.Name = "VEspessuraTextBox"
        Me.VEspessuraTextBox.ReadOnly = True
        '
        'VLadoSupLabel
        '
        resources.ApplyResources(VLadoSupLabel, "VLadoSupLabel")
        VLadoSupLabel.Name = "VLadoSupLabel"
        '
        'VLadoSupTextBox
        '
        Me.VLadoSupTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "VLadoSup", True))
        resources.ApplyResources(Me.VLadoSupTextBox, "VLadoSupTextBox")
        Me.VLadoSupTextBox.Name = "VLadoSupTextBox"
        Me.VLadoSupTextBox.ReadOnly = True
        '
        'VMinLabel
        '
        resources.ApplyResources(VMinLabel, "VMinLabel")
        VMinLabel.Name = "VMinLabel"
        '
        'VMinTextBox
        '
        Me.VMinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "VMin", True))
        resources.ApplyResources(Me.VMinTextBox, "VMinTextBox")
        Me.VMinTextBox.Name = "VMinTextBox"
        Me.VMinTextBox.ReadOnly = True
        '
        'ListBox1
        '
        Me.ListBox1.DataSource = Me.CATEGORIASBindingSource
        Me.ListBox1.DisplayMember = "Descricao"
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ValueMember = "Descricao"
        '
        'CATEGORIASBindingSource
        '
        Me.CATEGORIASBindingSource.DataMember = "CATEGORIAS"
        Me.CATEGORIASBindingSource.DataSource = Me.BrirobexDataSet
        '
        'VImportLabel
        '
        resources.ApplyResources(VImportLabel, "VImportLabel")
        VImportLabel.Name = "VImportLabel"
        '
        'VImportTextBox
        '
        Me.VImportTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "VImport", True))
        resources.ApplyResources(Me.VImportTextBox, "VImportTextBox")
        Me.VImportTextBox.Name = "VImportTextBox"
        Me.VImportTextBox.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.AgMinRadioButton)
        Me.GroupBox2.Controls.Add(Me.AgValorRadioButton)
        Me.GroupBox2.Controls.Add(Me.AgPercentRadioButton)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'AgMinRadioButton
        '
        Me.AgMinRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "AgMin", True))
        resources.ApplyResources(Me.AgMinRadioButton, "AgMinRadioButton")
        Me.AgMinRadioButton.Name = "AgMinRadioButton"
        '
        'AgValorRadioButton
        '
        Me.AgValorRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "AgValor", True))
        resources.ApplyResources(Me.AgValorRadioButton, "AgValorRadioButton")
        Me.AgValorRadioButton.Name = "AgValorRadioButton"
        '
        'AgPercentRadioButton
        '
        Me.AgPercentRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "AgPercent", True))
        resources.ApplyResources(Me.AgPercentRadioButton, "AgPercentRadioButton")
        Me.AgPercentRadioButton.Name = "AgPercentRadioButton"
        '
        'MetrosLabel
        '
        resources.ApplyResources(MetrosLabel, "MetrosLabel")
        MetrosLabel.Name = "MetrosLabel"
        '
        'MetrosTextBox
        '
        Me.MetrosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "Metros", True))
        resources.ApplyResources(Me.MetrosTextBox, "MetrosTextBox")
        Me.MetrosTextBox.Name = "MetrosTextBox"
        Me.MetrosTextBox.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TpLadoSupRadioButton)
        Me.GroupBox1.Controls.Add(Me.TpCaixaArRadioButton)
        Me.GroupBox1.Controls.Add(Me.TpEspessuraSupRadioButton)
        Me.GroupBox1.Controls.Add(Me.TpMtLnrRadioButton)
        Me.GroupBox1.Controls.Add(Me.TpAreaRadioButton)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'TpLadoSupRadioButton
        '
        Me.TpLadoSupRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "TpLadoSup", True))
        resources.ApplyResources(Me.TpLadoSupRadioButton, "TpLadoSupRadioButton")
        Me.TpLadoSupRadioButton.Name = "TpLadoSupRadioButton"
        '
        'TpCaixaArRadioButton
        '
        Me.TpCaixaArRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "TpCaixaAr", True))
        resources.ApplyResources(Me.TpCaixaArRadioButton, "TpCaixaArRadioButton")
        Me.TpCaixaArRadioButton.Name = "TpCaixaArRadioButton"
        '
        'TpEspessuraSupRadioButton
        '
        Me.TpEspessuraSupRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "TpEspessuraSup", True))
        resources.ApplyResources(Me.TpEspessuraSupRadioButton, "TpEspessuraSupRadioButton")
        Me.TpEspessuraSupRadioButton.Name = "TpEspessuraSupRadioButton"
        '
        'TpMtLnrRadioButton
        '
        Me.TpMtLnrRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "TpMtLnr", True))
        resources.ApplyResources(Me.TpMtLnrRadioButton, "TpMtLnrRadioButton")
        Me.TpMtLnrRadioButton.Name = "TpMtLnrRadioButton"
        '
        'TpAreaRadioButton
        '
        Me.TpAreaRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AGDIMENSIONAISBindingSource, "TpArea", True))
        resources.ApplyResources(Me.TpAreaRadioButton, "TpAreaRadioButton")
        Me.TpAreaRadioButton.Name = "TpAreaRadioButton"
        '
        'AreaLabel
        '
        resources.ApplyResources(AreaLabel, "AreaLabel")
        AreaLabel.Name = "AreaLabel"
        '
        'AreaTextBox
        '
        Me.AreaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "Area", True))
        resources.ApplyResources(Me.AreaTextBox, "AreaTextBox")
        Me.AreaTextBox.Name = "AreaTextBox"
        Me.AreaTextBox.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Name = "Label3"
        '
        'Valor_AGTextBox
        '
        Me.Valor_AGTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "Valor_AG", True))
        resources.ApplyResources(Me.Valor_AGTextBox, "Valor_AGTextBox")
        Me.Valor_AGTextBox.Name = "Valor_AGTextBox"
        Me.Valor_AGTextBox.ReadOnly = True
        '
        'Categ_ProdLabel
        '
        resources.ApplyResources(Categ_ProdLabel, "Categ_ProdLabel")
        Categ_ProdLabel.BackColor = System.Drawing.Color.Transparent
        Categ_ProdLabel.Name = "Categ_ProdLabel"
        '
        'Categ_ProdTextBox
        '
        Me.Categ_ProdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "Categ_Prod", True))
        resources.ApplyResources(Me.Categ_ProdTextBox, "Categ_ProdTextBox")
        Me.Categ_ProdTextBox.Name = "Categ_ProdTextBox"
        Me.Categ_ProdTextBox.ReadOnly = True
        '
        'DescricaoLabel
        '
        resources.ApplyResources(DescricaoLabel, "DescricaoLabel")
        DescricaoLabel.BackColor = System.Drawing.Color.Transparent
        DescricaoLabel.Name = "DescricaoLabel"
        '
        'DescricaoTextBox
        '
        Me.DescricaoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "Descricao", True))
        resources.ApplyResources(Me.DescricaoTextBox, "DescricaoTextBox")
        Me.DescricaoTextBox.Name = "DescricaoTextBox"
        Me.DescricaoTextBox.ReadOnly = True
        '
        'CodigoLabel
        '
        resources.ApplyResources(CodigoLabel, "CodigoLabel")
        CodigoLabel.BackColor = System.Drawing.Color.Transparent
        CodigoLabel.Name = "CodigoLabel"
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGDIMENSIONAISBindingSource, "Codigo", True))
        resources.ApplyResources(Me.CodigoTextBox, "CodigoTextBox")
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.ReadOnly = True
        '
        'AGDIMENSIONAISTableAdapter
        '
        Me.AGDIMENSIONAISTableAdapter.ClearBeforeFill = True
        '
        'CATEGORIASTableAdapter
        '
        Me.CATEGORIASTableAdapter.ClearBeforeFill = True
        '
        'AGDIMENSIONAISBindingNavigator
        '
        Me.AGDIMENSIONAISBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        resources.ApplyResources(Me.AGDIMENSIONAISBindingNavigator, "AGDIMENSIONAISBindingNavigator")
        Me.AGDIMENSIONAISBindingNavigator.BindingSource = Me.AGDIMENSIONAISBindingSource
        Me.AGDIMENSIONAISBindingNavigator.CountItem = Nothing
        Me.AGDIMENSIONAISBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.AGDIMENSIONAISBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.AGDIMENSIONAISBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.AGDIMENSIONAISBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.AGDIMENSIONAISBindingNavigatorSaveItem, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3})
        Me.AGDIMENSIONAISBindingNavigator.MoveFirstItem = Nothing
        Me.AGDIMENSIONAISBindingNavigator.MoveLastItem = Nothing
        Me.AGDIMENSIONAISBindingNavigator.MoveNextItem = Nothing
        Me.AGDIMENSIONAISBindingNavigator.MovePreviousItem = Nothing
        Me.AGDIMENSIONAISBindingNavigator.Name = "AGDIMENSIONAISBindingNavigator"
        Me.AGDIMENSIONAISBindingNavigator.PositionItem = Nothing
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = Global.Brirobex.My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = Global.Brirobex.My.Resources.Resources.delete
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        resources.ApplyResources(Me.BindingNavigatorDeleteItem, "BindingNavigatorDeleteItem")
        '
        'AGDIMENSIONAISBindingNavigatorSaveItem
        '
        Me.AGDIMENSIONAISBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.AGDIMENSIONAISBindingNavigatorSaveItem, "AGDIMENSIONAISBindingNavigatorSaveItem")
        Me.AGDIMENSIONAISBindingNavigatorSaveItem.Image = Global.Brirobex.My.Resources.Resources.save
        Me.AGDIMENSIONAISBindingNavigatorSaveItem.Name = "AGDIMENSIONAISBindingNavigatorSaveItem"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = Global.Brirobex.My.Resources.Resources.printer1
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.Image = Global.Brirobex.My.Resources.Resources.find
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = Global.Brirobex.My.Resources.Resources.reload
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
        Me.ToolStripButton3.Image = Global.Brirobex.My.Resources.Resources.cancel
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Área Minima"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'AgrDimensionais
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AGDIMENSIONAISBindingNavigator)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "AgrDimensionais"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.AGDIMENSIONAISBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AGDIMENSIONAISBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AGDIMENSIONAISBindingNavigator.ResumeLayout(False)
        Me.AGDIMENSIONAISBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataSet As BrirobexDataset
    Friend WithEvents AGDIMENSIONAISBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AGDIMENSIONAISTableAdapter As BrirobexDatasetTableAdapters.AGDIMENSIONAISTableAdapter
    Friend WithEvents CATEGORIASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CATEGORIASTableAdapter As BrirobexDatasetTableAdapters.CATEGORIASTableAdapter
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Valor_AGTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Categ_ProdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescricaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodigoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents AreaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AGDIMENSIONAISBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents AGDIMENSIONAISBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MetrosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents VImportTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents VMinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TpMtLnrRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TpAreaRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AgMinRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AgValorRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AgPercentRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TpCaixaArRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TpLadoSupRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents VCaixaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VLadoSupTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents VEspessuraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TpEspessuraSupRadioButton As System.Windows.Forms.RadioButton
End Class
