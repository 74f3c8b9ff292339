<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GruposTrabalho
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Codigo_AutoLabel As System.Windows.Forms.Label
        Dim DescricaoLabel As System.Windows.Forms.Label
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.GRUPOS_TRABALHOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GRUPOS_TRABALHOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.GRUPOS_TRABALHOSTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.GRUPOS_TRABALHOSBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.GRUPOS_TRABALHOSBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Codigo_AutoTextBox = New System.Windows.Forms.TextBox()
        Me.DescricaoTextBox = New System.Windows.Forms.TextBox()
        Me.GRUPOS_TRABALHOSDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Codigo_AutoLabel = New System.Windows.Forms.Label()
        DescricaoLabel = New System.Windows.Forms.Label()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRUPOS_TRABALHOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRUPOS_TRABALHOSBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRUPOS_TRABALHOSBindingNavigator.SuspendLayout()
        CType(Me.GRUPOS_TRABALHOSDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Codigo_AutoLabel
        '
        Codigo_AutoLabel.AutoSize = True
        Codigo_AutoLabel.BackColor = System.Drawing.Color.Transparent
        Codigo_AutoLabel.Location = New System.Drawing.Point(47, 60)
        Codigo_AutoLabel.Name = "Codigo_AutoLabel"
        Codigo_AutoLabel.Size = New System.Drawing.Size(68, 13)
        Codigo_AutoLabel.TabIndex = 1
        Codigo_AutoLabel.Text = "Codigo Auto:"
        '
        'DescricaoLabel
        '
        DescricaoLabel.AutoSize = True
        DescricaoLabel.BackColor = System.Drawing.Color.Transparent
        DescricaoLabel.Location = New System.Drawing.Point(47, 99)
        DescricaoLabel.Name = "DescricaoLabel"
        DescricaoLabel.Size = New System.Drawing.Size(58, 13)
        DescricaoLabel.TabIndex = 3
        DescricaoLabel.Text = "Descricao:"
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GRUPOS_TRABALHOSBindingSource
        '
        Me.GRUPOS_TRABALHOSBindingSource.DataMember = "GRUPOS_TRABALHOS"
        Me.GRUPOS_TRABALHOSBindingSource.DataSource = Me.BrirobexDataset
        '
        'GRUPOS_TRABALHOSTableAdapter
        '
        Me.GRUPOS_TRABALHOSTableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Me.GRUPOS_TRABALHOSTableAdapter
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
        '
        'GRUPOS_TRABALHOSBindingNavigator
        '
        Me.GRUPOS_TRABALHOSBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.GRUPOS_TRABALHOSBindingNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GRUPOS_TRABALHOSBindingNavigator.BindingSource = Me.GRUPOS_TRABALHOSBindingSource
        Me.GRUPOS_TRABALHOSBindingNavigator.CountItem = Nothing
        Me.GRUPOS_TRABALHOSBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.GRUPOS_TRABALHOSBindingNavigator.Dock = System.Windows.Forms.DockStyle.Left
        Me.GRUPOS_TRABALHOSBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.GRUPOS_TRABALHOSBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.GRUPOS_TRABALHOSBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.GRUPOS_TRABALHOSBindingNavigatorSaveItem, Me.ToolStripButton1})
        Me.GRUPOS_TRABALHOSBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.GRUPOS_TRABALHOSBindingNavigator.MoveFirstItem = Nothing
        Me.GRUPOS_TRABALHOSBindingNavigator.MoveLastItem = Nothing
        Me.GRUPOS_TRABALHOSBindingNavigator.MoveNextItem = Nothing
        Me.GRUPOS_TRABALHOSBindingNavigator.MovePreviousItem = Nothing
        Me.GRUPOS_TRABALHOSBindingNavigator.Name = "GRUPOS_TRABALHOSBindingNavigator"
        Me.GRUPOS_TRABALHOSBindingNavigator.PositionItem = Nothing
        Me.GRUPOS_TRABALHOSBindingNavigator.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.GRUPOS_TRABALHOSBindingNavigator.Size = New System.Drawing.Size(37, 172)
        Me.GRUPOS_TRABALHOSBindingNavigator.TabIndex = 0
        Me.GRUPOS_TRABALHOSBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = Global.Brirobex.My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(34, 36)
        Me.BindingNavigatorAddNewItem.Text = "Adicionar"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = Global.Brirobex.My.Resources.Resources.delete
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(34, 36)
        Me.BindingNavigatorDeleteItem.Text = "Apagar"
        '
        'GRUPOS_TRABALHOSBindingNavigatorSaveItem
        '
        Me.GRUPOS_TRABALHOSBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GRUPOS_TRABALHOSBindingNavigatorSaveItem.Image = Global.Brirobex.My.Resources.Resources.save
        Me.GRUPOS_TRABALHOSBindingNavigatorSaveItem.Name = "GRUPOS_TRABALHOSBindingNavigatorSaveItem"
        Me.GRUPOS_TRABALHOSBindingNavigatorSaveItem.Size = New System.Drawing.Size(34, 36)
        Me.GRUPOS_TRABALHOSBindingNavigatorSaveItem.Text = "Gravar"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = Global.Brirobex.My.Resources.Resources.cancel
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "Cancelar"
        '
        'Codigo_AutoTextBox
        '
        Me.Codigo_AutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GRUPOS_TRABALHOSBindingSource, "Codigo_Auto", True))
        Me.Codigo_AutoTextBox.Location = New System.Drawing.Point(121, 57)
        Me.Codigo_AutoTextBox.Name = "Codigo_AutoTextBox"
        Me.Codigo_AutoTextBox.ReadOnly = True
        Me.Codigo_AutoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Codigo_AutoTextBox.TabIndex = 2
        Me.Codigo_AutoTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DescricaoTextBox
        '
        Me.DescricaoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GRUPOS_TRABALHOSBindingSource, "Descricao", True))
        Me.DescricaoTextBox.Location = New System.Drawing.Point(121, 96)
        Me.DescricaoTextBox.Name = "DescricaoTextBox"
        Me.DescricaoTextBox.Size = New System.Drawing.Size(223, 20)
        Me.DescricaoTextBox.TabIndex = 4
        '
        'GRUPOS_TRABALHOSDataGridView
        '
        Me.GRUPOS_TRABALHOSDataGridView.AllowUserToAddRows = False
        Me.GRUPOS_TRABALHOSDataGridView.AllowUserToDeleteRows = False
        Me.GRUPOS_TRABALHOSDataGridView.AllowUserToResizeRows = False
        Me.GRUPOS_TRABALHOSDataGridView.AutoGenerateColumns = False
        Me.GRUPOS_TRABALHOSDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GRUPOS_TRABALHOSDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GRUPOS_TRABALHOSDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRUPOS_TRABALHOSDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.GRUPOS_TRABALHOSDataGridView.DataSource = Me.GRUPOS_TRABALHOSBindingSource
        Me.GRUPOS_TRABALHOSDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRUPOS_TRABALHOSDataGridView.Location = New System.Drawing.Point(37, 0)
        Me.GRUPOS_TRABALHOSDataGridView.MultiSelect = False
        Me.GRUPOS_TRABALHOSDataGridView.Name = "GRUPOS_TRABALHOSDataGridView"
        Me.GRUPOS_TRABALHOSDataGridView.ReadOnly = True
        Me.GRUPOS_TRABALHOSDataGridView.RowHeadersVisible = False
        Me.GRUPOS_TRABALHOSDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GRUPOS_TRABALHOSDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRUPOS_TRABALHOSDataGridView.Size = New System.Drawing.Size(330, 172)
        Me.GRUPOS_TRABALHOSDataGridView.TabIndex = 5
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Codigo_Auto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descricao"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descricao"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'GruposTrabalho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(367, 172)
        Me.Controls.Add(Me.GRUPOS_TRABALHOSDataGridView)
        Me.Controls.Add(Codigo_AutoLabel)
        Me.Controls.Add(Me.Codigo_AutoTextBox)
        Me.Controls.Add(DescricaoLabel)
        Me.Controls.Add(Me.DescricaoTextBox)
        Me.Controls.Add(Me.GRUPOS_TRABALHOSBindingNavigator)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "GruposTrabalho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grupos de Trabalhos"
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRUPOS_TRABALHOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRUPOS_TRABALHOSBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRUPOS_TRABALHOSBindingNavigator.ResumeLayout(False)
        Me.GRUPOS_TRABALHOSBindingNavigator.PerformLayout()
        CType(Me.GRUPOS_TRABALHOSDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents GRUPOS_TRABALHOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GRUPOS_TRABALHOSTableAdapter As Brirobex.BrirobexDatasetTableAdapters.GRUPOS_TRABALHOSTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents GRUPOS_TRABALHOSBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents GRUPOS_TRABALHOSBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Codigo_AutoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescricaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GRUPOS_TRABALHOSDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
