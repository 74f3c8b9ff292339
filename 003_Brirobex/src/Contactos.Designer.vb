<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Contactos
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim Id_AutoLabel As System.Windows.Forms.Label
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim NomeLabel As System.Windows.Forms.Label
        Dim MoradaLabel As System.Windows.Forms.Label
        Dim LocalidadeLabel As System.Windows.Forms.Label
        Dim Cod_PostalLabel As System.Windows.Forms.Label
        Dim CidadeLabel As System.Windows.Forms.Label
        Dim DistritoLabel As System.Windows.Forms.Label
        Dim PaisLabel As System.Windows.Forms.Label
        Dim Telefone_1Label As System.Windows.Forms.Label
        Dim Telefone_2Label As System.Windows.Forms.Label
        Dim Telefone_3Label As System.Windows.Forms.Label
        Dim TelemovelLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim ObservacoesLabel As System.Windows.Forms.Label
        Dim Id_CliLabel As System.Windows.Forms.Label
        Dim Id_ForLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.CONTACTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CONTACTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CONTACTOSTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.CONTACTOSBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.CONTACTOSBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.CONTACTOSDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_AutoTextBox = New System.Windows.Forms.TextBox()
        Me.CodigoTextBox = New System.Windows.Forms.TextBox()
        Me.NomeTextBox = New System.Windows.Forms.TextBox()
        Me.MoradaTextBox = New System.Windows.Forms.TextBox()
        Me.LocalidadeTextBox = New System.Windows.Forms.TextBox()
        Me.Cod_PostalTextBox = New System.Windows.Forms.TextBox()
        Me.CidadeTextBox = New System.Windows.Forms.TextBox()
        Me.DistritoTextBox = New System.Windows.Forms.TextBox()
        Me.PaisTextBox = New System.Windows.Forms.TextBox()
        Me.Telefone_1TextBox = New System.Windows.Forms.TextBox()
        Me.Telefone_2TextBox = New System.Windows.Forms.TextBox()
        Me.Telefone_3TextBox = New System.Windows.Forms.TextBox()
        Me.TelemovelTextBox = New System.Windows.Forms.TextBox()
        Me.FaxTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.ObservacoesTextBox = New System.Windows.Forms.TextBox()
        Me.Id_CliTextBox = New System.Windows.Forms.TextBox()
        Me.Id_ForTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Id_AutoLabel = New System.Windows.Forms.Label()
        CodigoLabel = New System.Windows.Forms.Label()
        NomeLabel = New System.Windows.Forms.Label()
        MoradaLabel = New System.Windows.Forms.Label()
        LocalidadeLabel = New System.Windows.Forms.Label()
        Cod_PostalLabel = New System.Windows.Forms.Label()
        CidadeLabel = New System.Windows.Forms.Label()
        DistritoLabel = New System.Windows.Forms.Label()
        PaisLabel = New System.Windows.Forms.Label()
        Telefone_1Label = New System.Windows.Forms.Label()
        Telefone_2Label = New System.Windows.Forms.Label()
        Telefone_3Label = New System.Windows.Forms.Label()
        TelemovelLabel = New System.Windows.Forms.Label()
        FaxLabel = New System.Windows.Forms.Label()
        EmailLabel = New System.Windows.Forms.Label()
        ObservacoesLabel = New System.Windows.Forms.Label()
        Id_CliLabel = New System.Windows.Forms.Label()
        Id_ForLabel = New System.Windows.Forms.Label()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONTACTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONTACTOSBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CONTACTOSBindingNavigator.SuspendLayout()
        CType(Me.CONTACTOSDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Id_AutoLabel
        '
        Id_AutoLabel.AutoSize = True
        Id_AutoLabel.Location = New System.Drawing.Point(210, 361)
        Id_AutoLabel.Name = "Id_AutoLabel"
        Id_AutoLabel.Size = New System.Drawing.Size(44, 13)
        Id_AutoLabel.TabIndex = 2
        Id_AutoLabel.Text = "Id Auto:"
        '
        'CodigoLabel
        '
        CodigoLabel.AutoSize = True
        CodigoLabel.Location = New System.Drawing.Point(52, 15)
        CodigoLabel.Name = "CodigoLabel"
        CodigoLabel.Size = New System.Drawing.Size(43, 13)
        CodigoLabel.TabIndex = 4
        CodigoLabel.Text = "Codigo:"
        '
        'NomeLabel
        '
        NomeLabel.AutoSize = True
        NomeLabel.Location = New System.Drawing.Point(52, 41)
        NomeLabel.Name = "NomeLabel"
        NomeLabel.Size = New System.Drawing.Size(38, 13)
        NomeLabel.TabIndex = 6
        NomeLabel.Text = "Nome:"
        '
        'MoradaLabel
        '
        MoradaLabel.AutoSize = True
        MoradaLabel.Location = New System.Drawing.Point(52, 67)
        MoradaLabel.Name = "MoradaLabel"
        MoradaLabel.Size = New System.Drawing.Size(46, 13)
        MoradaLabel.TabIndex = 8
        MoradaLabel.Text = "Morada:"
        '
        'LocalidadeLabel
        '
        LocalidadeLabel.AutoSize = True
        LocalidadeLabel.Location = New System.Drawing.Point(52, 93)
        LocalidadeLabel.Name = "LocalidadeLabel"
        LocalidadeLabel.Size = New System.Drawing.Size(62, 13)
        LocalidadeLabel.TabIndex = 10
        LocalidadeLabel.Text = "Localidade:"
        '
        'Cod_PostalLabel
        '
        Cod_PostalLabel.AutoSize = True
        Cod_PostalLabel.Location = New System.Drawing.Point(52, 118)
        Cod_PostalLabel.Name = "Cod_PostalLabel"
        Cod_PostalLabel.Size = New System.Drawing.Size(61, 13)
        Cod_PostalLabel.TabIndex = 12
        Cod_PostalLabel.Text = "Cod Postal:"
        '
        'CidadeLabel
        '
        CidadeLabel.AutoSize = True
        CidadeLabel.Location = New System.Drawing.Point(252, 119)
        CidadeLabel.Name = "CidadeLabel"
        CidadeLabel.Size = New System.Drawing.Size(43, 13)
        CidadeLabel.TabIndex = 14
        CidadeLabel.Text = "Cidade:"
        '
        'DistritoLabel
        '
        DistritoLabel.AutoSize = True
        DistritoLabel.Location = New System.Drawing.Point(52, 144)
        DistritoLabel.Name = "DistritoLabel"
        DistritoLabel.Size = New System.Drawing.Size(42, 13)
        DistritoLabel.TabIndex = 16
        DistritoLabel.Text = "Distrito:"
        '
        'PaisLabel
        '
        PaisLabel.AutoSize = True
        PaisLabel.Location = New System.Drawing.Point(252, 145)
        PaisLabel.Name = "PaisLabel"
        PaisLabel.Size = New System.Drawing.Size(30, 13)
        PaisLabel.TabIndex = 18
        PaisLabel.Text = "Pais:"
        '
        'Telefone_1Label
        '
        Telefone_1Label.AutoSize = True
        Telefone_1Label.Location = New System.Drawing.Point(52, 170)
        Telefone_1Label.Name = "Telefone_1Label"
        Telefone_1Label.Size = New System.Drawing.Size(61, 13)
        Telefone_1Label.TabIndex = 20
        Telefone_1Label.Text = "Telefone 1:"
        '
        'Telefone_2Label
        '
        Telefone_2Label.AutoSize = True
        Telefone_2Label.Location = New System.Drawing.Point(252, 170)
        Telefone_2Label.Name = "Telefone_2Label"
        Telefone_2Label.Size = New System.Drawing.Size(61, 13)
        Telefone_2Label.TabIndex = 22
        Telefone_2Label.Text = "Telefone 2:"
        '
        'Telefone_3Label
        '
        Telefone_3Label.AutoSize = True
        Telefone_3Label.Location = New System.Drawing.Point(52, 196)
        Telefone_3Label.Name = "Telefone_3Label"
        Telefone_3Label.Size = New System.Drawing.Size(61, 13)
        Telefone_3Label.TabIndex = 24
        Telefone_3Label.Text = "Telefone 3:"
        '
        'TelemovelLabel
        '
        TelemovelLabel.AutoSize = True
        TelemovelLabel.Location = New System.Drawing.Point(252, 196)
        TelemovelLabel.Name = "TelemovelLabel"
        TelemovelLabel.Size = New System.Drawing.Size(59, 13)
        TelemovelLabel.TabIndex = 26
        TelemovelLabel.Text = "Telemovel:"
        '
        'FaxLabel
        '
        FaxLabel.AutoSize = True
        FaxLabel.Location = New System.Drawing.Point(52, 222)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(27, 13)
        FaxLabel.TabIndex = 28
        FaxLabel.Text = "Fax:"
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.Location = New System.Drawing.Point(52, 248)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Size = New System.Drawing.Size(35, 13)
        EmailLabel.TabIndex = 30
        EmailLabel.Text = "Email:"
        '
        'ObservacoesLabel
        '
        ObservacoesLabel.AutoSize = True
        ObservacoesLabel.Location = New System.Drawing.Point(52, 274)
        ObservacoesLabel.Name = "ObservacoesLabel"
        ObservacoesLabel.Size = New System.Drawing.Size(73, 13)
        ObservacoesLabel.TabIndex = 32
        ObservacoesLabel.Text = "Observacoes:"
        '
        'Id_CliLabel
        '
        Id_CliLabel.AutoSize = True
        Id_CliLabel.Location = New System.Drawing.Point(237, 387)
        Id_CliLabel.Name = "Id_CliLabel"
        Id_CliLabel.Size = New System.Drawing.Size(33, 13)
        Id_CliLabel.TabIndex = 34
        Id_CliLabel.Text = "Id Cli:"
        '
        'Id_ForLabel
        '
        Id_ForLabel.AutoSize = True
        Id_ForLabel.Location = New System.Drawing.Point(237, 413)
        Id_ForLabel.Name = "Id_ForLabel"
        Id_ForLabel.Size = New System.Drawing.Size(37, 13)
        Id_ForLabel.TabIndex = 36
        Id_ForLabel.Text = "Id For:"
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CONTACTOSBindingSource
        '
        Me.CONTACTOSBindingSource.DataMember = "CONTACTOS"
        Me.CONTACTOSBindingSource.DataSource = Me.BrirobexDataset
        '
        'CONTACTOSTableAdapter
        '
        Me.CONTACTOSTableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.CONTACTOSTableAdapter = Me.CONTACTOSTableAdapter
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
        '
        'CONTACTOSBindingNavigator
        '
        Me.CONTACTOSBindingNavigator.AddNewItem = Nothing
        Me.CONTACTOSBindingNavigator.BindingSource = Me.CONTACTOSBindingSource
        Me.CONTACTOSBindingNavigator.CountItem = Nothing
        Me.CONTACTOSBindingNavigator.DeleteItem = Nothing
        Me.CONTACTOSBindingNavigator.Dock = System.Windows.Forms.DockStyle.Left
        Me.CONTACTOSBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CONTACTOSBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.CONTACTOSBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.CONTACTOSBindingNavigatorSaveItem, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.ToolStripButton4})
        Me.CONTACTOSBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.CONTACTOSBindingNavigator.MoveFirstItem = Nothing
        Me.CONTACTOSBindingNavigator.MoveLastItem = Nothing
        Me.CONTACTOSBindingNavigator.MoveNextItem = Nothing
        Me.CONTACTOSBindingNavigator.MovePreviousItem = Nothing
        Me.CONTACTOSBindingNavigator.Name = "CONTACTOSBindingNavigator"
        Me.CONTACTOSBindingNavigator.PositionItem = Nothing
        Me.CONTACTOSBindingNavigator.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CONTACTOSBindingNavigator.Size = New System.Drawing.Size(37, 462)
        Me.CONTACTOSBindingNavigator.TabIndex = 0
        Me.CONTACTOSBindingNavigator.Text = "BindingNavigator1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.add
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton1.Text = "Novo"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.delete
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton2.Text = "Apagar"
        '
        'CONTACTOSBindingNavigatorSaveItem
        '
        Me.CONTACTOSBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CONTACTOSBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.CONTACTOSBindingNavigatorSaveItem.Name = "CONTACTOSBindingNavigatorSaveItem"
        Me.CONTACTOSBindingNavigatorSaveItem.Size = New System.Drawing.Size(34, 36)
        Me.CONTACTOSBindingNavigatorSaveItem.Text = "Gravar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(34, 6)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.reload
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton3.Text = "Actualizar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(34, 6)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.cancel
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton4.Text = "Cancelar"
        '
        'CONTACTOSDataGridView
        '
        Me.CONTACTOSDataGridView.AllowUserToAddRows = False
        Me.CONTACTOSDataGridView.AllowUserToDeleteRows = False
        Me.CONTACTOSDataGridView.AllowUserToOrderColumns = True
        Me.CONTACTOSDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.CONTACTOSDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CONTACTOSDataGridView.AutoGenerateColumns = False
        Me.CONTACTOSDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.CONTACTOSDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CONTACTOSDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CONTACTOSDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        Me.CONTACTOSDataGridView.DataSource = Me.CONTACTOSBindingSource
        Me.CONTACTOSDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CONTACTOSDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.CONTACTOSDataGridView.MultiSelect = False
        Me.CONTACTOSDataGridView.Name = "CONTACTOSDataGridView"
        Me.CONTACTOSDataGridView.ReadOnly = True
        Me.CONTACTOSDataGridView.RowHeadersVisible = False
        Me.CONTACTOSDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CONTACTOSDataGridView.Size = New System.Drawing.Size(514, 435)
        Me.CONTACTOSDataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Id_Auto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id_Auto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Codigo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nome"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nome"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Morada"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Morada"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Localidade"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Localidade"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cod_Postal"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cod_Postal"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Cidade"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cidade"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Distrito"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Distrito"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Pais"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Pais"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Telefone_1"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Telefone_1"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Telefone_2"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Telefone_2"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Telefone_3"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Telefone_3"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Telemovel"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Telemovel"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Fax"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Email"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Email"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Observacoes"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Observacoes"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Id_Cli"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Id_Cli"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Id_For"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Id_For"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'Id_AutoTextBox
        '
        Me.Id_AutoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Id_Auto", True))
        Me.Id_AutoTextBox.Location = New System.Drawing.Point(289, 358)
        Me.Id_AutoTextBox.Name = "Id_AutoTextBox"
        Me.Id_AutoTextBox.ReadOnly = True
        Me.Id_AutoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Id_AutoTextBox.TabIndex = 3
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Codigo", True))
        Me.CodigoTextBox.Location = New System.Drawing.Point(131, 12)
        Me.CodigoTextBox.MaxLength = 9
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CodigoTextBox.TabIndex = 5
        '
        'NomeTextBox
        '
        Me.NomeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Nome", True))
        Me.NomeTextBox.Location = New System.Drawing.Point(131, 38)
        Me.NomeTextBox.MaxLength = 100
        Me.NomeTextBox.Name = "NomeTextBox"
        Me.NomeTextBox.Size = New System.Drawing.Size(408, 20)
        Me.NomeTextBox.TabIndex = 7
        '
        'MoradaTextBox
        '
        Me.MoradaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Morada", True))
        Me.MoradaTextBox.Location = New System.Drawing.Point(131, 64)
        Me.MoradaTextBox.MaxLength = 100
        Me.MoradaTextBox.Name = "MoradaTextBox"
        Me.MoradaTextBox.Size = New System.Drawing.Size(408, 20)
        Me.MoradaTextBox.TabIndex = 9
        '
        'LocalidadeTextBox
        '
        Me.LocalidadeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Localidade", True))
        Me.LocalidadeTextBox.Location = New System.Drawing.Point(131, 90)
        Me.LocalidadeTextBox.MaxLength = 50
        Me.LocalidadeTextBox.Name = "LocalidadeTextBox"
        Me.LocalidadeTextBox.Size = New System.Drawing.Size(408, 20)
        Me.LocalidadeTextBox.TabIndex = 11
        '
        'Cod_PostalTextBox
        '
        Me.Cod_PostalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Cod_Postal", True))
        Me.Cod_PostalTextBox.Location = New System.Drawing.Point(131, 115)
        Me.Cod_PostalTextBox.MaxLength = 16
        Me.Cod_PostalTextBox.Name = "Cod_PostalTextBox"
        Me.Cod_PostalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Cod_PostalTextBox.TabIndex = 13
        '
        'CidadeTextBox
        '
        Me.CidadeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Cidade", True))
        Me.CidadeTextBox.Location = New System.Drawing.Point(301, 116)
        Me.CidadeTextBox.MaxLength = 50
        Me.CidadeTextBox.Name = "CidadeTextBox"
        Me.CidadeTextBox.Size = New System.Drawing.Size(238, 20)
        Me.CidadeTextBox.TabIndex = 15
        '
        'DistritoTextBox
        '
        Me.DistritoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Distrito", True))
        Me.DistritoTextBox.Location = New System.Drawing.Point(131, 141)
        Me.DistritoTextBox.MaxLength = 50
        Me.DistritoTextBox.Name = "DistritoTextBox"
        Me.DistritoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DistritoTextBox.TabIndex = 17
        '
        'PaisTextBox
        '
        Me.PaisTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Pais", True))
        Me.PaisTextBox.Location = New System.Drawing.Point(301, 142)
        Me.PaisTextBox.MaxLength = 50
        Me.PaisTextBox.Name = "PaisTextBox"
        Me.PaisTextBox.Size = New System.Drawing.Size(238, 20)
        Me.PaisTextBox.TabIndex = 19
        '
        'Telefone_1TextBox
        '
        Me.Telefone_1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Telefone_1", True))
        Me.Telefone_1TextBox.Location = New System.Drawing.Point(131, 167)
        Me.Telefone_1TextBox.MaxLength = 20
        Me.Telefone_1TextBox.Name = "Telefone_1TextBox"
        Me.Telefone_1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Telefone_1TextBox.TabIndex = 21
        '
        'Telefone_2TextBox
        '
        Me.Telefone_2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Telefone_2", True))
        Me.Telefone_2TextBox.Location = New System.Drawing.Point(331, 167)
        Me.Telefone_2TextBox.MaxLength = 20
        Me.Telefone_2TextBox.Name = "Telefone_2TextBox"
        Me.Telefone_2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Telefone_2TextBox.TabIndex = 23
        '
        'Telefone_3TextBox
        '
        Me.Telefone_3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Telefone_3", True))
        Me.Telefone_3TextBox.Location = New System.Drawing.Point(131, 193)
        Me.Telefone_3TextBox.MaxLength = 20
        Me.Telefone_3TextBox.Name = "Telefone_3TextBox"
        Me.Telefone_3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Telefone_3TextBox.TabIndex = 25
        '
        'TelemovelTextBox
        '
        Me.TelemovelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Telemovel", True))
        Me.TelemovelTextBox.Location = New System.Drawing.Point(331, 193)
        Me.TelemovelTextBox.MaxLength = 20
        Me.TelemovelTextBox.Name = "TelemovelTextBox"
        Me.TelemovelTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TelemovelTextBox.TabIndex = 27
        '
        'FaxTextBox
        '
        Me.FaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Fax", True))
        Me.FaxTextBox.Location = New System.Drawing.Point(131, 219)
        Me.FaxTextBox.MaxLength = 20
        Me.FaxTextBox.Name = "FaxTextBox"
        Me.FaxTextBox.Size = New System.Drawing.Size(100, 20)
        Me.FaxTextBox.TabIndex = 29
        '
        'EmailTextBox
        '
        Me.EmailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Email", True))
        Me.EmailTextBox.Location = New System.Drawing.Point(131, 245)
        Me.EmailTextBox.MaxLength = 127
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(408, 20)
        Me.EmailTextBox.TabIndex = 31
        '
        'ObservacoesTextBox
        '
        Me.ObservacoesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Observacoes", True))
        Me.ObservacoesTextBox.Location = New System.Drawing.Point(131, 271)
        Me.ObservacoesTextBox.MaxLength = 250
        Me.ObservacoesTextBox.Multiline = True
        Me.ObservacoesTextBox.Name = "ObservacoesTextBox"
        Me.ObservacoesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ObservacoesTextBox.Size = New System.Drawing.Size(408, 179)
        Me.ObservacoesTextBox.TabIndex = 33
        '
        'Id_CliTextBox
        '
        Me.Id_CliTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Id_Cli", True))
        Me.Id_CliTextBox.Location = New System.Drawing.Point(280, 384)
        Me.Id_CliTextBox.Name = "Id_CliTextBox"
        Me.Id_CliTextBox.ReadOnly = True
        Me.Id_CliTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Id_CliTextBox.TabIndex = 35
        '
        'Id_ForTextBox
        '
        Me.Id_ForTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTOSBindingSource, "Id_For", True))
        Me.Id_ForTextBox.Location = New System.Drawing.Point(280, 410)
        Me.Id_ForTextBox.Name = "Id_ForTextBox"
        Me.Id_ForTextBox.ReadOnly = True
        Me.Id_ForTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Id_ForTextBox.TabIndex = 37
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CONTACTOSDataGridView)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(37, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(514, 462)
        Me.Panel1.TabIndex = 38
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripTextBox1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 435)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(514, 27)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NomeToolStripMenuItem, Me.CódigoToolStripMenuItem})
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.find1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(81, 23)
        Me.ToolStripMenuItem1.Text = "Pesquisa"
        '
        'NomeToolStripMenuItem
        '
        Me.NomeToolStripMenuItem.Checked = True
        Me.NomeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NomeToolStripMenuItem.Name = "NomeToolStripMenuItem"
        Me.NomeToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.NomeToolStripMenuItem.Text = "Nome"
        '
        'CódigoToolStripMenuItem
        '
        Me.CódigoToolStripMenuItem.Name = "CódigoToolStripMenuItem"
        Me.CódigoToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.CódigoToolStripMenuItem.Text = "Código"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(410, 23)
        '
        'Contactos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 462)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(CodigoLabel)
        Me.Controls.Add(Me.CodigoTextBox)
        Me.Controls.Add(NomeLabel)
        Me.Controls.Add(Me.NomeTextBox)
        Me.Controls.Add(MoradaLabel)
        Me.Controls.Add(Me.MoradaTextBox)
        Me.Controls.Add(LocalidadeLabel)
        Me.Controls.Add(Me.LocalidadeTextBox)
        Me.Controls.Add(Cod_PostalLabel)
        Me.Controls.Add(Me.Cod_PostalTextBox)
        Me.Controls.Add(CidadeLabel)
        Me.Controls.Add(Me.CidadeTextBox)
        Me.Controls.Add(DistritoLabel)
        Me.Controls.Add(Me.DistritoTextBox)
        Me.Controls.Add(PaisLabel)
        Me.Controls.Add(Me.PaisTextBox)
        Me.Controls.Add(Telefone_1Label)
        Me.Controls.Add(Me.Telefone_1TextBox)
        Me.Controls.Add(Telefone_2Label)
        Me.Controls.Add(Me.Telefone_2TextBox)
        Me.Controls.Add(Telefone_3Label)
        Me.Controls.Add(Me.Telefone_3TextBox)
        Me.Controls.Add(TelemovelLabel)
        Me.Controls.Add(Me.TelemovelTextBox)
        Me.Controls.Add(FaxLabel)
        Me.Controls.Add(Me.FaxTextBox)
        Me.Controls.Add(EmailLabel)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(ObservacoesLabel)
        Me.Controls.Add(Me.ObservacoesTextBox)
        Me.Controls.Add(Id_CliLabel)
        Me.Controls.Add(Me.Id_CliTextBox)
        Me.Controls.Add(Id_ForLabel)
        Me.Controls.Add(Me.Id_ForTextBox)
        Me.Controls.Add(Me.CONTACTOSBindingNavigator)
        Me.Controls.Add(Id_AutoLabel)
        Me.Controls.Add(Me.Id_AutoTextBox)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Contactos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Outros Contactos"
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONTACTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONTACTOSBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CONTACTOSBindingNavigator.ResumeLayout(False)
        Me.CONTACTOSBindingNavigator.PerformLayout()
        CType(Me.CONTACTOSDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents CONTACTOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CONTACTOSTableAdapter As Brirobex.BrirobexDatasetTableAdapters.CONTACTOSTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents CONTACTOSBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents CONTACTOSBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents CONTACTOSDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Id_AutoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodigoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MoradaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LocalidadeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cod_PostalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CidadeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DistritoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PaisTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Telefone_1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Telefone_2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Telefone_3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TelemovelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ObservacoesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Id_CliTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Id_ForTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
End Class
