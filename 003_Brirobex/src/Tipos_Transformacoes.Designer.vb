<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tipos_Transformacoes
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
        Me.components = New System.ComponentModel.Container
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim DescricaoLabel As System.Windows.Forms.Label
        Dim CategoriaLabel As System.Windows.Forms.Label
        Dim GrupoLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tipos_Transformacoes))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TIPOS_TRANSFORMBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.TIPOS_TRANSFORMBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.TIPOS_TRANSFORMBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.TIPOS_TRANSFORMDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodigoTextBox = New System.Windows.Forms.TextBox
        Me.DescricaoTextBox = New System.Windows.Forms.TextBox
        Me.CategoriaTextBox = New System.Windows.Forms.TextBox
        Me.TIPOS_TRANSFORMTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.TIPOS_TRANSFORMTableAdapter
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.CATEGORIASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CATEGORIASTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CATEGORIASTableAdapter
        Me.Button1 = New System.Windows.Forms.Button
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
        Me.GRUPOS_TRABALHOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.GRUPOS_TRABALHOSTableAdapter
        Me.GrupoTextBox = New System.Windows.Forms.TextBox
        Me.txtGrupo = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.GRUPOS_TRABALHOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CodigoLabel = New System.Windows.Forms.Label
        DescricaoLabel = New System.Windows.Forms.Label
        CategoriaLabel = New System.Windows.Forms.Label
        GrupoLabel = New System.Windows.Forms.Label
        CType(Me.TIPOS_TRANSFORMBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TIPOS_TRANSFORMBindingNavigator.SuspendLayout()
        CType(Me.TIPOS_TRANSFORMBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TIPOS_TRANSFORMDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRUPOS_TRABALHOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodigoLabel
        '
        resources.ApplyResources(CodigoLabel, "CodigoLabel")
        CodigoLabel.BackColor = System.Drawing.Color.Transparent
        CodigoLabel.Name = "CodigoLabel"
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
        'GrupoLabel
        '
        resources.ApplyResources(GrupoLabel, "GrupoLabel")
        GrupoLabel.BackColor = System.Drawing.Color.Transparent
        GrupoLabel.Name = "GrupoLabel"
        '
        'TIPOS_TRANSFORMBindingNavigator
        '
        Me.TIPOS_TRANSFORMBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TIPOS_TRANSFORMBindingNavigator.BackgroundImage = Nothing
        resources.ApplyResources(Me.TIPOS_TRANSFORMBindingNavigator, "TIPOS_TRANSFORMBindingNavigator")
        Me.TIPOS_TRANSFORMBindingNavigator.BindingSource = Me.TIPOS_TRANSFORMBindingSource
        Me.TIPOS_TRANSFORMBindingNavigator.CountItem = Nothing
        Me.TIPOS_TRANSFORMBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.TIPOS_TRANSFORMBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TIPOS_TRANSFORMBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TIPOS_TRANSFORMBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.TIPOS_TRANSFORMBindingNavigatorSaveItem, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3})
        Me.TIPOS_TRANSFORMBindingNavigator.MoveFirstItem = Nothing
        Me.TIPOS_TRANSFORMBindingNavigator.MoveLastItem = Nothing
        Me.TIPOS_TRANSFORMBindingNavigator.MoveNextItem = Nothing
        Me.TIPOS_TRANSFORMBindingNavigator.MovePreviousItem = Nothing
        Me.TIPOS_TRANSFORMBindingNavigator.Name = "TIPOS_TRANSFORMBindingNavigator"
        Me.TIPOS_TRANSFORMBindingNavigator.PositionItem = Nothing
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = Global.Brirobex.My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        '
        'TIPOS_TRANSFORMBindingSource
        '
        Me.TIPOS_TRANSFORMBindingSource.DataMember = "TIPOS_TRANSFORM"
        Me.TIPOS_TRANSFORMBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = Global.Brirobex.My.Resources.Resources.delete
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        resources.ApplyResources(Me.BindingNavigatorDeleteItem, "BindingNavigatorDeleteItem")
        '
        'TIPOS_TRANSFORMBindingNavigatorSaveItem
        '
        Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TIPOS_TRANSFORMBindingNavigatorSaveItem, "TIPOS_TRANSFORMBindingNavigatorSaveItem")
        Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Image = Global.Brirobex.My.Resources.Resources.save
        Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Name = "TIPOS_TRANSFORMBindingNavigatorSaveItem"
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
        'TIPOS_TRANSFORMDataGridView
        '
        Me.TIPOS_TRANSFORMDataGridView.AllowUserToAddRows = False
        Me.TIPOS_TRANSFORMDataGridView.AllowUserToDeleteRows = False
        Me.TIPOS_TRANSFORMDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.TIPOS_TRANSFORMDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TIPOS_TRANSFORMDataGridView.AutoGenerateColumns = False
        Me.TIPOS_TRANSFORMDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.TIPOS_TRANSFORMDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TIPOS_TRANSFORMDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3})
        Me.TIPOS_TRANSFORMDataGridView.DataSource = Me.TIPOS_TRANSFORMBindingSource
        resources.ApplyResources(Me.TIPOS_TRANSFORMDataGridView, "TIPOS_TRANSFORMDataGridView")
        Me.TIPOS_TRANSFORMDataGridView.MultiSelect = False
        Me.TIPOS_TRANSFORMDataGridView.Name = "TIPOS_TRANSFORMDataGridView"
        Me.TIPOS_TRANSFORMDataGridView.ReadOnly = True
        Me.TIPOS_TRANSFORMDataGridView.RowHeadersVisible = False
        Me.TIPOS_TRANSFORMDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TIPOS_TRANSFORMDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descricao"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TIPOS_TRANSFORMBindingSource, "Codigo", True))
        resources.ApplyResources(Me.CodigoTextBox, "CodigoTextBox")
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.ReadOnly = True
        '
        'DescricaoTextBox
        '
        Me.DescricaoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TIPOS_TRANSFORMBindingSource, "Descricao", True))
        resources.ApplyResources(Me.DescricaoTextBox, "DescricaoTextBox")
        Me.DescricaoTextBox.Name = "DescricaoTextBox"
        Me.DescricaoTextBox.ReadOnly = True
        '
        'CategoriaTextBox
        '
        Me.CategoriaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TIPOS_TRANSFORMBindingSource, "Categoria", True))
        resources.ApplyResources(Me.CategoriaTextBox, "CategoriaTextBox")
        Me.CategoriaTextBox.Name = "CategoriaTextBox"
        Me.CategoriaTextBox.ReadOnly = True
        '
        'TIPOS_TRANSFORMTableAdapter
        '
        Me.TIPOS_TRANSFORMTableAdapter.ClearBeforeFill = True
        '
        'ListBox1
        '
        Me.ListBox1.DataSource = Me.CATEGORIASBindingSource
        Me.ListBox1.DisplayMember = "Descricao"
        Me.ListBox1.FormattingEnabled = True
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ValueMember = "Descricao"
        '
        'CATEGORIASBindingSource
        '
        Me.CATEGORIASBindingSource.DataMember = "CATEGORIAS"
        Me.CATEGORIASBindingSource.DataSource = Me.BrirobexDataSet
        '
        'CATEGORIASTableAdapter
        '
        Me.CATEGORIASTableAdapter.ClearBeforeFill = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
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
        Me.TableAdapterManager.CATEGORIASTableAdapter = Me.CATEGORIASTableAdapter
        Me.TableAdapterManager.CAVALETESTableAdapter = Nothing
        Me.TableAdapterManager.CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Nothing
        Me.TableAdapterManager.CONFIGURACOESTableAdapter = Nothing
        Me.TableAdapterManager.CORESTableAdapter = Nothing
        Me.TableAdapterManager.CutTableAdapter = Nothing
        Me.TableAdapterManager.DELETEPASSTableAdapter = Nothing
        Me.TableAdapterManager.DEPARTAMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_BTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_2TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_3TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LNTableAdapter = Nothing
        Me.TableAdapterManager.FABRICANTES_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.FUNCIONARIOSTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Me.GRUPOS_TRABALHOSTableAdapter
        Me.TableAdapterManager.LINHA_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_LNTableAdapter = Nothing
        Me.TableAdapterManager.MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.MODO_CALCULOTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.OBRASTableAdapter = Nothing
        Me.TableAdapterManager.ON_USERS2TableAdapter = Nothing
        Me.TableAdapterManager.OptimizacoesTableAdapter = Nothing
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
        Me.TableAdapterManager.TABELA_MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.TIPO_MOEDATableAdapter = Nothing
        Me.TableAdapterManager.TIPO_RAPPELTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_CLIENTETableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DESCONTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Me.TIPOS_TRANSFORMTableAdapter
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Nothing
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        '
        'GRUPOS_TRABALHOSTableAdapter
        '
        Me.GRUPOS_TRABALHOSTableAdapter.ClearBeforeFill = True
        '
        'GrupoTextBox
        '
        Me.GrupoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TIPOS_TRANSFORMBindingSource, "Grupo", True))
        resources.ApplyResources(Me.GrupoTextBox, "GrupoTextBox")
        Me.GrupoTextBox.Name = "GrupoTextBox"
        Me.GrupoTextBox.ReadOnly = True
        '
        'txtGrupo
        '
        resources.ApplyResources(Me.txtGrupo, "txtGrupo")
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ListBox2
        '
        Me.ListBox2.DisplayMember = "Descricao"
        Me.ListBox2.FormattingEnabled = True
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ValueMember = "Descricao"
        '
        'GRUPOS_TRABALHOSBindingSource
        '
        Me.GRUPOS_TRABALHOSBindingSource.DataMember = "GRUPOS_TRABALHOS"
        Me.GRUPOS_TRABALHOSBindingSource.DataSource = Me.BrirobexDataSet
        '
        'Tipos_Transformacoes
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TIPOS_TRANSFORMDataGridView)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.txtGrupo)
        Me.Controls.Add(GrupoLabel)
        Me.Controls.Add(Me.GrupoTextBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(CategoriaLabel)
        Me.Controls.Add(Me.CategoriaTextBox)
        Me.Controls.Add(DescricaoLabel)
        Me.Controls.Add(Me.DescricaoTextBox)
        Me.Controls.Add(CodigoLabel)
        Me.Controls.Add(Me.CodigoTextBox)
        Me.Controls.Add(Me.TIPOS_TRANSFORMBindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Tipos_Transformacoes"
        CType(Me.TIPOS_TRANSFORMBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TIPOS_TRANSFORMBindingNavigator.ResumeLayout(False)
        Me.TIPOS_TRANSFORMBindingNavigator.PerformLayout()
        CType(Me.TIPOS_TRANSFORMBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TIPOS_TRANSFORMDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CATEGORIASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRUPOS_TRABALHOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataSet As Brirobex.BrirobexDataset
    Friend WithEvents TIPOS_TRANSFORMBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TIPOS_TRANSFORMTableAdapter As Brirobex.BrirobexDatasetTableAdapters.TIPOS_TRANSFORMTableAdapter
    Friend WithEvents TIPOS_TRANSFORMBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents TIPOS_TRANSFORMBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents TIPOS_TRANSFORMDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CodigoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescricaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CategoriaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CATEGORIASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CATEGORIASTableAdapter As Brirobex.BrirobexDatasetTableAdapters.CATEGORIASTableAdapter
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents GrupoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtGrupo As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents GRUPOS_TRABALHOSTableAdapter As Brirobex.BrirobexDatasetTableAdapters.GRUPOS_TRABALHOSTableAdapter
    Friend WithEvents GRUPOS_TRABALHOSBindingSource As System.Windows.Forms.BindingSource
End Class
