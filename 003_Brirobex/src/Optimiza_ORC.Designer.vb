<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Optimiza_ORC
    Inherits DevComponents.DotNetBar.Office2007Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DOCUMENTO_LNDataGridView = New System.Windows.Forms.DataGridView()
        Me.Chkd = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LOTES_TEMP_CBDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTES_TEMP_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.LOTES_TEMP_LNDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTES_TEMP_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LOTES_TEMP_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_TEMP_CBTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.LOTES_TEMP_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_TEMP_LNTableAdapter()
        Me.DGrid1 = New System.Windows.Forms.DataGridView()
        Me.CodL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NVd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        CType(Me.DOCUMENTO_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.LOTES_TEMP_CBDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_TEMP_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_TEMP_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_TEMP_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DOCUMENTO_LNDataGridView
        '
        Me.DOCUMENTO_LNDataGridView.AllowUserToAddRows = False
        Me.DOCUMENTO_LNDataGridView.AllowUserToDeleteRows = False
        Me.DOCUMENTO_LNDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.DOCUMENTO_LNDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DOCUMENTO_LNDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DOCUMENTO_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DOCUMENTO_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Chkd})
        Me.DOCUMENTO_LNDataGridView.Location = New System.Drawing.Point(5, 3)
        Me.DOCUMENTO_LNDataGridView.Name = "DOCUMENTO_LNDataGridView"
        Me.DOCUMENTO_LNDataGridView.RowHeadersVisible = False
        Me.DOCUMENTO_LNDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DOCUMENTO_LNDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DOCUMENTO_LNDataGridView.Size = New System.Drawing.Size(570, 100)
        Me.DOCUMENTO_LNDataGridView.TabIndex = 14
        '
        'Chkd
        '
        Me.Chkd.HeaderText = "S"
        Me.Chkd.Name = "Chkd"
        Me.Chkd.Width = 30
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.LOTES_TEMP_CBDataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.LOTES_TEMP_LNDataGridView)
        Me.SplitContainer1.Size = New System.Drawing.Size(556, 336)
        Me.SplitContainer1.SplitterDistance = 171
        Me.SplitContainer1.TabIndex = 15
        '
        'LOTES_TEMP_CBDataGridView
        '
        Me.LOTES_TEMP_CBDataGridView.AllowUserToAddRows = False
        Me.LOTES_TEMP_CBDataGridView.AllowUserToDeleteRows = False
        Me.LOTES_TEMP_CBDataGridView.AllowUserToResizeColumns = False
        Me.LOTES_TEMP_CBDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Beige
        Me.LOTES_TEMP_CBDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.LOTES_TEMP_CBDataGridView.AutoGenerateColumns = False
        Me.LOTES_TEMP_CBDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.LOTES_TEMP_CBDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LOTES_TEMP_CBDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.LOTES_TEMP_CBDataGridView.DataSource = Me.LOTES_TEMP_CBBindingSource
        Me.LOTES_TEMP_CBDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LOTES_TEMP_CBDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.LOTES_TEMP_CBDataGridView.MultiSelect = False
        Me.LOTES_TEMP_CBDataGridView.Name = "LOTES_TEMP_CBDataGridView"
        Me.LOTES_TEMP_CBDataGridView.ReadOnly = True
        Me.LOTES_TEMP_CBDataGridView.RowHeadersVisible = False
        Me.LOTES_TEMP_CBDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LOTES_TEMP_CBDataGridView.Size = New System.Drawing.Size(556, 171)
        Me.LOTES_TEMP_CBDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Cod_Lote"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Lote"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Cod_Produto"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Produto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Data"
        DataGridViewCellStyle6.Format = "d"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'LOTES_TEMP_CBBindingSource
        '
        Me.LOTES_TEMP_CBBindingSource.DataMember = "LOTES_TEMP_CB"
        Me.LOTES_TEMP_CBBindingSource.DataSource = Me.BrirobexDataset
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LOTES_TEMP_LNDataGridView
        '
        Me.LOTES_TEMP_LNDataGridView.AllowUserToAddRows = False
        Me.LOTES_TEMP_LNDataGridView.AllowUserToDeleteRows = False
        Me.LOTES_TEMP_LNDataGridView.AllowUserToResizeColumns = False
        Me.LOTES_TEMP_LNDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Beige
        Me.LOTES_TEMP_LNDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.LOTES_TEMP_LNDataGridView.AutoGenerateColumns = False
        Me.LOTES_TEMP_LNDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.LOTES_TEMP_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LOTES_TEMP_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.LOTES_TEMP_LNDataGridView.DataSource = Me.LOTES_TEMP_LNBindingSource
        Me.LOTES_TEMP_LNDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LOTES_TEMP_LNDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.LOTES_TEMP_LNDataGridView.MultiSelect = False
        Me.LOTES_TEMP_LNDataGridView.Name = "LOTES_TEMP_LNDataGridView"
        Me.LOTES_TEMP_LNDataGridView.ReadOnly = True
        Me.LOTES_TEMP_LNDataGridView.RowHeadersVisible = False
        Me.LOTES_TEMP_LNDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LOTES_TEMP_LNDataGridView.Size = New System.Drawing.Size(556, 161)
        Me.LOTES_TEMP_LNDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Cod_OP"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cod_OP"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Cod_Linha"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Linha"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Med_X"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Largura"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Med_Y"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Quantidade"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Quantidade"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "CodForma"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Forma"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'LOTES_TEMP_LNBindingSource
        '
        Me.LOTES_TEMP_LNBindingSource.DataMember = "FK__LOTES_TEMP_LN__Cod_Lo__03BB8E22"
        Me.LOTES_TEMP_LNBindingSource.DataSource = Me.LOTES_TEMP_CBBindingSource
        '
        'LOTES_TEMP_CBTableAdapter
        '
        Me.LOTES_TEMP_CBTableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.LOTES_TEMP_CBTableAdapter = Me.LOTES_TEMP_CBTableAdapter
        Me.TableAdapterManager.LOTES_TEMP_LNTableAdapter = Me.LOTES_TEMP_LNTableAdapter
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
        Me.TableAdapterManager.RECIBOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_LNTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.SheetInfoTableAdapter = Nothing
        Me.TableAdapterManager.SMSSTableAdapter = Nothing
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
        'LOTES_TEMP_LNTableAdapter
        '
        Me.LOTES_TEMP_LNTableAdapter.ClearBeforeFill = True
        '
        'DGrid1
        '
        Me.DGrid1.AllowUserToAddRows = False
        Me.DGrid1.AllowUserToDeleteRows = False
        Me.DGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodL, Me.NVd})
        Me.DGrid1.Location = New System.Drawing.Point(42, -13)
        Me.DGrid1.Name = "DGrid1"
        Me.DGrid1.ReadOnly = True
        Me.DGrid1.RowHeadersVisible = False
        Me.DGrid1.Size = New System.Drawing.Size(0, 133)
        Me.DGrid1.TabIndex = 16
        Me.DGrid1.Visible = False
        '
        'CodL
        '
        Me.CodL.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CodL.HeaderText = "CodL"
        Me.CodL.Name = "CodL"
        Me.CodL.ReadOnly = True
        '
        'NVd
        '
        Me.NVd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NVd.HeaderText = "NVd"
        Me.NVd.Name = "NVd"
        Me.NVd.ReadOnly = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(2, 201)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(333, 134)
        Me.DataGridView1.TabIndex = 17
        '
        'Optimiza_ORC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Green_i1280
        Me.ClientSize = New System.Drawing.Size(556, 336)
        Me.Controls.Add(Me.DGrid1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.DOCUMENTO_LNDataGridView)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Optimiza_ORC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optimizar Orçamento"
        CType(Me.DOCUMENTO_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.LOTES_TEMP_CBDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_TEMP_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_TEMP_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_TEMP_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DOCUMENTO_LNDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chkd As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents LOTES_TEMP_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LOTES_TEMP_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.LOTES_TEMP_CBTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents LOTES_TEMP_CBDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents LOTES_TEMP_LNTableAdapter As Brirobex.BrirobexDatasetTableAdapters.LOTES_TEMP_LNTableAdapter
    Friend WithEvents LOTES_TEMP_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LOTES_TEMP_LNDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents CodL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NVd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
