<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoEmpresa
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
        Dim AuditFileVersionLabel As System.Windows.Forms.Label
        Dim CompanyIDLabel As System.Windows.Forms.Label
        Dim TaxRegistrationNumberLabel As System.Windows.Forms.Label
        Dim TaxAccountingBasisLabel As System.Windows.Forms.Label
        Dim CompanyNameLabel As System.Windows.Forms.Label
        Dim CompanyAddressLabel As System.Windows.Forms.Label
        Dim BuildingNumberLabel As System.Windows.Forms.Label
        Dim StreetNameLabel As System.Windows.Forms.Label
        Dim AddressDetailLabel As System.Windows.Forms.Label
        Dim CityLabel As System.Windows.Forms.Label
        Dim PostalCodeLabel As System.Windows.Forms.Label
        Dim RegionLabel As System.Windows.Forms.Label
        Dim CountryLabel As System.Windows.Forms.Label
        Dim FiscalYearLabel As System.Windows.Forms.Label
        Dim StartDateLabel As System.Windows.Forms.Label
        Dim EndDateLabel As System.Windows.Forms.Label
        Dim CurrencyCodeLabel As System.Windows.Forms.Label
        Dim DateCreatedLabel As System.Windows.Forms.Label
        Dim ProductIDLabel As System.Windows.Forms.Label
        Dim ProductVersionLabel As System.Windows.Forms.Label
        Dim HeaderCommentLabel As System.Windows.Forms.Label
        Dim TelephoneLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim WebsiteLabel As System.Windows.Forms.Label
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.EMPRESABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EMPRESATableAdapter = New Brirobex.BrirobexDatasetTableAdapters.EMPRESATableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.EMPRESABindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.EMPRESABindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.AuditFileVersionTextBox = New System.Windows.Forms.TextBox()
        Me.CompanyIDTextBox = New System.Windows.Forms.TextBox()
        Me.TaxRegistrationNumberTextBox = New System.Windows.Forms.TextBox()
        Me.TaxAccountingBasisTextBox = New System.Windows.Forms.TextBox()
        Me.CompanyNameTextBox = New System.Windows.Forms.TextBox()
        Me.CompanyAddressTextBox = New System.Windows.Forms.TextBox()
        Me.BuildingNumberTextBox = New System.Windows.Forms.TextBox()
        Me.StreetNameTextBox = New System.Windows.Forms.TextBox()
        Me.AddressDetailTextBox = New System.Windows.Forms.TextBox()
        Me.CityTextBox = New System.Windows.Forms.TextBox()
        Me.PostalCodeTextBox = New System.Windows.Forms.TextBox()
        Me.RegionTextBox = New System.Windows.Forms.TextBox()
        Me.CountryTextBox = New System.Windows.Forms.TextBox()
        Me.FiscalYearTextBox = New System.Windows.Forms.TextBox()
        Me.StartDateTextBox = New System.Windows.Forms.TextBox()
        Me.EndDateTextBox = New System.Windows.Forms.TextBox()
        Me.CurrencyCodeTextBox = New System.Windows.Forms.TextBox()
        Me.DateCreatedTextBox = New System.Windows.Forms.TextBox()
        Me.ProductIDTextBox = New System.Windows.Forms.TextBox()
        Me.ProductVersionTextBox = New System.Windows.Forms.TextBox()
        Me.HeaderCommentTextBox = New System.Windows.Forms.TextBox()
        Me.TelephoneTextBox = New System.Windows.Forms.TextBox()
        Me.FaxTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.WebsiteTextBox = New System.Windows.Forms.TextBox()
        AuditFileVersionLabel = New System.Windows.Forms.Label()
        CompanyIDLabel = New System.Windows.Forms.Label()
        TaxRegistrationNumberLabel = New System.Windows.Forms.Label()
        TaxAccountingBasisLabel = New System.Windows.Forms.Label()
        CompanyNameLabel = New System.Windows.Forms.Label()
        CompanyAddressLabel = New System.Windows.Forms.Label()
        BuildingNumberLabel = New System.Windows.Forms.Label()
        StreetNameLabel = New System.Windows.Forms.Label()
        AddressDetailLabel = New System.Windows.Forms.Label()
        CityLabel = New System.Windows.Forms.Label()
        PostalCodeLabel = New System.Windows.Forms.Label()
        RegionLabel = New System.Windows.Forms.Label()
        CountryLabel = New System.Windows.Forms.Label()
        FiscalYearLabel = New System.Windows.Forms.Label()
        StartDateLabel = New System.Windows.Forms.Label()
        EndDateLabel = New System.Windows.Forms.Label()
        CurrencyCodeLabel = New System.Windows.Forms.Label()
        DateCreatedLabel = New System.Windows.Forms.Label()
        ProductIDLabel = New System.Windows.Forms.Label()
        ProductVersionLabel = New System.Windows.Forms.Label()
        HeaderCommentLabel = New System.Windows.Forms.Label()
        TelephoneLabel = New System.Windows.Forms.Label()
        FaxLabel = New System.Windows.Forms.Label()
        EmailLabel = New System.Windows.Forms.Label()
        WebsiteLabel = New System.Windows.Forms.Label()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EMPRESABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EMPRESABindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EMPRESABindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'AuditFileVersionLabel
        '
        AuditFileVersionLabel.AutoSize = True
        AuditFileVersionLabel.BackColor = System.Drawing.Color.Transparent
        AuditFileVersionLabel.Location = New System.Drawing.Point(63, 24)
        AuditFileVersionLabel.Name = "AuditFileVersionLabel"
        AuditFileVersionLabel.Size = New System.Drawing.Size(91, 13)
        AuditFileVersionLabel.TabIndex = 1
        AuditFileVersionLabel.Text = "Audit File Version:"
        '
        'CompanyIDLabel
        '
        CompanyIDLabel.AutoSize = True
        CompanyIDLabel.BackColor = System.Drawing.Color.Transparent
        CompanyIDLabel.Location = New System.Drawing.Point(63, 50)
        CompanyIDLabel.Name = "CompanyIDLabel"
        CompanyIDLabel.Size = New System.Drawing.Size(68, 13)
        CompanyIDLabel.TabIndex = 3
        CompanyIDLabel.Text = "Company ID:"
        '
        'TaxRegistrationNumberLabel
        '
        TaxRegistrationNumberLabel.AutoSize = True
        TaxRegistrationNumberLabel.BackColor = System.Drawing.Color.Transparent
        TaxRegistrationNumberLabel.Location = New System.Drawing.Point(63, 76)
        TaxRegistrationNumberLabel.Name = "TaxRegistrationNumberLabel"
        TaxRegistrationNumberLabel.Size = New System.Drawing.Size(127, 13)
        TaxRegistrationNumberLabel.TabIndex = 5
        TaxRegistrationNumberLabel.Text = "Tax Registration Number:"
        '
        'TaxAccountingBasisLabel
        '
        TaxAccountingBasisLabel.AutoSize = True
        TaxAccountingBasisLabel.BackColor = System.Drawing.Color.Transparent
        TaxAccountingBasisLabel.Location = New System.Drawing.Point(63, 102)
        TaxAccountingBasisLabel.Name = "TaxAccountingBasisLabel"
        TaxAccountingBasisLabel.Size = New System.Drawing.Size(113, 13)
        TaxAccountingBasisLabel.TabIndex = 7
        TaxAccountingBasisLabel.Text = "Tax Accounting Basis:"
        '
        'CompanyNameLabel
        '
        CompanyNameLabel.AutoSize = True
        CompanyNameLabel.BackColor = System.Drawing.Color.Transparent
        CompanyNameLabel.Location = New System.Drawing.Point(63, 128)
        CompanyNameLabel.Name = "CompanyNameLabel"
        CompanyNameLabel.Size = New System.Drawing.Size(85, 13)
        CompanyNameLabel.TabIndex = 9
        CompanyNameLabel.Text = "Company Name:"
        '
        'CompanyAddressLabel
        '
        CompanyAddressLabel.AutoSize = True
        CompanyAddressLabel.BackColor = System.Drawing.Color.Transparent
        CompanyAddressLabel.Location = New System.Drawing.Point(63, 154)
        CompanyAddressLabel.Name = "CompanyAddressLabel"
        CompanyAddressLabel.Size = New System.Drawing.Size(95, 13)
        CompanyAddressLabel.TabIndex = 11
        CompanyAddressLabel.Text = "Company Address:"
        '
        'BuildingNumberLabel
        '
        BuildingNumberLabel.AutoSize = True
        BuildingNumberLabel.BackColor = System.Drawing.Color.Transparent
        BuildingNumberLabel.Location = New System.Drawing.Point(63, 180)
        BuildingNumberLabel.Name = "BuildingNumberLabel"
        BuildingNumberLabel.Size = New System.Drawing.Size(87, 13)
        BuildingNumberLabel.TabIndex = 13
        BuildingNumberLabel.Text = "Building Number:"
        '
        'StreetNameLabel
        '
        StreetNameLabel.AutoSize = True
        StreetNameLabel.BackColor = System.Drawing.Color.Transparent
        StreetNameLabel.Location = New System.Drawing.Point(63, 206)
        StreetNameLabel.Name = "StreetNameLabel"
        StreetNameLabel.Size = New System.Drawing.Size(69, 13)
        StreetNameLabel.TabIndex = 15
        StreetNameLabel.Text = "Street Name:"
        '
        'AddressDetailLabel
        '
        AddressDetailLabel.AutoSize = True
        AddressDetailLabel.BackColor = System.Drawing.Color.Transparent
        AddressDetailLabel.Location = New System.Drawing.Point(63, 232)
        AddressDetailLabel.Name = "AddressDetailLabel"
        AddressDetailLabel.Size = New System.Drawing.Size(78, 13)
        AddressDetailLabel.TabIndex = 17
        AddressDetailLabel.Text = "Address Detail:"
        '
        'CityLabel
        '
        CityLabel.AutoSize = True
        CityLabel.BackColor = System.Drawing.Color.Transparent
        CityLabel.Location = New System.Drawing.Point(63, 258)
        CityLabel.Name = "CityLabel"
        CityLabel.Size = New System.Drawing.Size(27, 13)
        CityLabel.TabIndex = 19
        CityLabel.Text = "City:"
        '
        'PostalCodeLabel
        '
        PostalCodeLabel.AutoSize = True
        PostalCodeLabel.BackColor = System.Drawing.Color.Transparent
        PostalCodeLabel.Location = New System.Drawing.Point(63, 284)
        PostalCodeLabel.Name = "PostalCodeLabel"
        PostalCodeLabel.Size = New System.Drawing.Size(67, 13)
        PostalCodeLabel.TabIndex = 21
        PostalCodeLabel.Text = "Postal Code:"
        '
        'RegionLabel
        '
        RegionLabel.AutoSize = True
        RegionLabel.BackColor = System.Drawing.Color.Transparent
        RegionLabel.Location = New System.Drawing.Point(63, 310)
        RegionLabel.Name = "RegionLabel"
        RegionLabel.Size = New System.Drawing.Size(44, 13)
        RegionLabel.TabIndex = 23
        RegionLabel.Text = "Region:"
        '
        'CountryLabel
        '
        CountryLabel.AutoSize = True
        CountryLabel.BackColor = System.Drawing.Color.Transparent
        CountryLabel.Location = New System.Drawing.Point(63, 336)
        CountryLabel.Name = "CountryLabel"
        CountryLabel.Size = New System.Drawing.Size(46, 13)
        CountryLabel.TabIndex = 25
        CountryLabel.Text = "Country:"
        '
        'FiscalYearLabel
        '
        FiscalYearLabel.AutoSize = True
        FiscalYearLabel.BackColor = System.Drawing.Color.Transparent
        FiscalYearLabel.Location = New System.Drawing.Point(63, 362)
        FiscalYearLabel.Name = "FiscalYearLabel"
        FiscalYearLabel.Size = New System.Drawing.Size(62, 13)
        FiscalYearLabel.TabIndex = 27
        FiscalYearLabel.Text = "Fiscal Year:"
        '
        'StartDateLabel
        '
        StartDateLabel.AutoSize = True
        StartDateLabel.BackColor = System.Drawing.Color.Transparent
        StartDateLabel.Location = New System.Drawing.Point(63, 388)
        StartDateLabel.Name = "StartDateLabel"
        StartDateLabel.Size = New System.Drawing.Size(58, 13)
        StartDateLabel.TabIndex = 29
        StartDateLabel.Text = "Start Date:"
        '
        'EndDateLabel
        '
        EndDateLabel.AutoSize = True
        EndDateLabel.BackColor = System.Drawing.Color.Transparent
        EndDateLabel.Location = New System.Drawing.Point(63, 414)
        EndDateLabel.Name = "EndDateLabel"
        EndDateLabel.Size = New System.Drawing.Size(55, 13)
        EndDateLabel.TabIndex = 31
        EndDateLabel.Text = "End Date:"
        '
        'CurrencyCodeLabel
        '
        CurrencyCodeLabel.AutoSize = True
        CurrencyCodeLabel.BackColor = System.Drawing.Color.Transparent
        CurrencyCodeLabel.Location = New System.Drawing.Point(63, 440)
        CurrencyCodeLabel.Name = "CurrencyCodeLabel"
        CurrencyCodeLabel.Size = New System.Drawing.Size(80, 13)
        CurrencyCodeLabel.TabIndex = 33
        CurrencyCodeLabel.Text = "Currency Code:"
        '
        'DateCreatedLabel
        '
        DateCreatedLabel.AutoSize = True
        DateCreatedLabel.BackColor = System.Drawing.Color.Transparent
        DateCreatedLabel.Location = New System.Drawing.Point(63, 466)
        DateCreatedLabel.Name = "DateCreatedLabel"
        DateCreatedLabel.Size = New System.Drawing.Size(73, 13)
        DateCreatedLabel.TabIndex = 35
        DateCreatedLabel.Text = "Date Created:"
        '
        'ProductIDLabel
        '
        ProductIDLabel.AutoSize = True
        ProductIDLabel.BackColor = System.Drawing.Color.Transparent
        ProductIDLabel.Location = New System.Drawing.Point(63, 492)
        ProductIDLabel.Name = "ProductIDLabel"
        ProductIDLabel.Size = New System.Drawing.Size(61, 13)
        ProductIDLabel.TabIndex = 37
        ProductIDLabel.Text = "Product ID:"
        '
        'ProductVersionLabel
        '
        ProductVersionLabel.AutoSize = True
        ProductVersionLabel.BackColor = System.Drawing.Color.Transparent
        ProductVersionLabel.Location = New System.Drawing.Point(63, 518)
        ProductVersionLabel.Name = "ProductVersionLabel"
        ProductVersionLabel.Size = New System.Drawing.Size(85, 13)
        ProductVersionLabel.TabIndex = 39
        ProductVersionLabel.Text = "Product Version:"
        '
        'HeaderCommentLabel
        '
        HeaderCommentLabel.AutoSize = True
        HeaderCommentLabel.BackColor = System.Drawing.Color.Transparent
        HeaderCommentLabel.Location = New System.Drawing.Point(63, 544)
        HeaderCommentLabel.Name = "HeaderCommentLabel"
        HeaderCommentLabel.Size = New System.Drawing.Size(92, 13)
        HeaderCommentLabel.TabIndex = 41
        HeaderCommentLabel.Text = "Header Comment:"
        '
        'TelephoneLabel
        '
        TelephoneLabel.AutoSize = True
        TelephoneLabel.BackColor = System.Drawing.Color.Transparent
        TelephoneLabel.Location = New System.Drawing.Point(63, 570)
        TelephoneLabel.Name = "TelephoneLabel"
        TelephoneLabel.Size = New System.Drawing.Size(61, 13)
        TelephoneLabel.TabIndex = 43
        TelephoneLabel.Text = "Telephone:"
        '
        'FaxLabel
        '
        FaxLabel.AutoSize = True
        FaxLabel.BackColor = System.Drawing.Color.Transparent
        FaxLabel.Location = New System.Drawing.Point(63, 596)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(27, 13)
        FaxLabel.TabIndex = 45
        FaxLabel.Text = "Fax:"
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.BackColor = System.Drawing.Color.Transparent
        EmailLabel.Location = New System.Drawing.Point(63, 622)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Size = New System.Drawing.Size(35, 13)
        EmailLabel.TabIndex = 47
        EmailLabel.Text = "Email:"
        '
        'WebsiteLabel
        '
        WebsiteLabel.AutoSize = True
        WebsiteLabel.BackColor = System.Drawing.Color.Transparent
        WebsiteLabel.Location = New System.Drawing.Point(63, 648)
        WebsiteLabel.Name = "WebsiteLabel"
        WebsiteLabel.Size = New System.Drawing.Size(49, 13)
        WebsiteLabel.TabIndex = 49
        WebsiteLabel.Text = "Website:"
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EMPRESABindingSource
        '
        Me.EMPRESABindingSource.DataMember = "EMPRESA"
        Me.EMPRESABindingSource.DataSource = Me.BrirobexDataset
        '
        'EMPRESATableAdapter
        '
        Me.EMPRESATableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.EMPRESATableAdapter = Me.EMPRESATableAdapter
        Me.TableAdapterManager.FABRICANTES_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.FUNCIONARIOSTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Nothing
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
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Nothing
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        '
        'EMPRESABindingNavigator
        '
        Me.EMPRESABindingNavigator.AddNewItem = Nothing
        Me.EMPRESABindingNavigator.BackgroundImage = Nothing
        Me.EMPRESABindingNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EMPRESABindingNavigator.BindingSource = Me.EMPRESABindingSource
        Me.EMPRESABindingNavigator.CountItem = Nothing
        Me.EMPRESABindingNavigator.DeleteItem = Nothing
        Me.EMPRESABindingNavigator.Dock = System.Windows.Forms.DockStyle.Left
        Me.EMPRESABindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.EMPRESABindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.EMPRESABindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EMPRESABindingNavigatorSaveItem, Me.ToolStripButton1})
        Me.EMPRESABindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.EMPRESABindingNavigator.MoveFirstItem = Nothing
        Me.EMPRESABindingNavigator.MoveLastItem = Nothing
        Me.EMPRESABindingNavigator.MoveNextItem = Nothing
        Me.EMPRESABindingNavigator.MovePreviousItem = Nothing
        Me.EMPRESABindingNavigator.Name = "EMPRESABindingNavigator"
        Me.EMPRESABindingNavigator.PositionItem = Nothing
        Me.EMPRESABindingNavigator.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.EMPRESABindingNavigator.Size = New System.Drawing.Size(37, 700)
        Me.EMPRESABindingNavigator.TabIndex = 0
        Me.EMPRESABindingNavigator.Text = "BindingNavigator1"
        '
        'EMPRESABindingNavigatorSaveItem
        '
        Me.EMPRESABindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EMPRESABindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.EMPRESABindingNavigatorSaveItem.Name = "EMPRESABindingNavigatorSaveItem"
        Me.EMPRESABindingNavigatorSaveItem.Size = New System.Drawing.Size(34, 36)
        Me.EMPRESABindingNavigatorSaveItem.Text = "Save Data"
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
        'AuditFileVersionTextBox
        '
        Me.AuditFileVersionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "AuditFileVersion", True))
        Me.AuditFileVersionTextBox.Location = New System.Drawing.Point(196, 21)
        Me.AuditFileVersionTextBox.Name = "AuditFileVersionTextBox"
        Me.AuditFileVersionTextBox.Size = New System.Drawing.Size(385, 20)
        Me.AuditFileVersionTextBox.TabIndex = 2
        '
        'CompanyIDTextBox
        '
        Me.CompanyIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "CompanyID", True))
        Me.CompanyIDTextBox.Location = New System.Drawing.Point(196, 47)
        Me.CompanyIDTextBox.Name = "CompanyIDTextBox"
        Me.CompanyIDTextBox.Size = New System.Drawing.Size(385, 20)
        Me.CompanyIDTextBox.TabIndex = 4
        '
        'TaxRegistrationNumberTextBox
        '
        Me.TaxRegistrationNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "TaxRegistrationNumber", True))
        Me.TaxRegistrationNumberTextBox.Location = New System.Drawing.Point(196, 73)
        Me.TaxRegistrationNumberTextBox.Name = "TaxRegistrationNumberTextBox"
        Me.TaxRegistrationNumberTextBox.Size = New System.Drawing.Size(385, 20)
        Me.TaxRegistrationNumberTextBox.TabIndex = 6
        '
        'TaxAccountingBasisTextBox
        '
        Me.TaxAccountingBasisTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "TaxAccountingBasis", True))
        Me.TaxAccountingBasisTextBox.Location = New System.Drawing.Point(196, 99)
        Me.TaxAccountingBasisTextBox.Name = "TaxAccountingBasisTextBox"
        Me.TaxAccountingBasisTextBox.Size = New System.Drawing.Size(385, 20)
        Me.TaxAccountingBasisTextBox.TabIndex = 8
        '
        'CompanyNameTextBox
        '
        Me.CompanyNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "CompanyName", True))
        Me.CompanyNameTextBox.Location = New System.Drawing.Point(196, 125)
        Me.CompanyNameTextBox.Name = "CompanyNameTextBox"
        Me.CompanyNameTextBox.Size = New System.Drawing.Size(385, 20)
        Me.CompanyNameTextBox.TabIndex = 10
        '
        'CompanyAddressTextBox
        '
        Me.CompanyAddressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "CompanyAddress", True))
        Me.CompanyAddressTextBox.Location = New System.Drawing.Point(196, 151)
        Me.CompanyAddressTextBox.Name = "CompanyAddressTextBox"
        Me.CompanyAddressTextBox.Size = New System.Drawing.Size(385, 20)
        Me.CompanyAddressTextBox.TabIndex = 12
        '
        'BuildingNumberTextBox
        '
        Me.BuildingNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "BuildingNumber", True))
        Me.BuildingNumberTextBox.Location = New System.Drawing.Point(196, 177)
        Me.BuildingNumberTextBox.Name = "BuildingNumberTextBox"
        Me.BuildingNumberTextBox.Size = New System.Drawing.Size(385, 20)
        Me.BuildingNumberTextBox.TabIndex = 14
        '
        'StreetNameTextBox
        '
        Me.StreetNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "StreetName", True))
        Me.StreetNameTextBox.Location = New System.Drawing.Point(196, 203)
        Me.StreetNameTextBox.Name = "StreetNameTextBox"
        Me.StreetNameTextBox.Size = New System.Drawing.Size(385, 20)
        Me.StreetNameTextBox.TabIndex = 16
        '
        'AddressDetailTextBox
        '
        Me.AddressDetailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "AddressDetail", True))
        Me.AddressDetailTextBox.Location = New System.Drawing.Point(196, 229)
        Me.AddressDetailTextBox.Name = "AddressDetailTextBox"
        Me.AddressDetailTextBox.Size = New System.Drawing.Size(385, 20)
        Me.AddressDetailTextBox.TabIndex = 18
        '
        'CityTextBox
        '
        Me.CityTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "City", True))
        Me.CityTextBox.Location = New System.Drawing.Point(196, 255)
        Me.CityTextBox.Name = "CityTextBox"
        Me.CityTextBox.Size = New System.Drawing.Size(385, 20)
        Me.CityTextBox.TabIndex = 20
        '
        'PostalCodeTextBox
        '
        Me.PostalCodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "PostalCode", True))
        Me.PostalCodeTextBox.Location = New System.Drawing.Point(196, 281)
        Me.PostalCodeTextBox.Name = "PostalCodeTextBox"
        Me.PostalCodeTextBox.Size = New System.Drawing.Size(385, 20)
        Me.PostalCodeTextBox.TabIndex = 22
        '
        'RegionTextBox
        '
        Me.RegionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "Region", True))
        Me.RegionTextBox.Location = New System.Drawing.Point(196, 307)
        Me.RegionTextBox.Name = "RegionTextBox"
        Me.RegionTextBox.Size = New System.Drawing.Size(385, 20)
        Me.RegionTextBox.TabIndex = 24
        '
        'CountryTextBox
        '
        Me.CountryTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "Country", True))
        Me.CountryTextBox.Location = New System.Drawing.Point(196, 333)
        Me.CountryTextBox.Name = "CountryTextBox"
        Me.CountryTextBox.Size = New System.Drawing.Size(385, 20)
        Me.CountryTextBox.TabIndex = 26
        '
        'FiscalYearTextBox
        '
        Me.FiscalYearTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "FiscalYear", True))
        Me.FiscalYearTextBox.Location = New System.Drawing.Point(196, 359)
        Me.FiscalYearTextBox.Name = "FiscalYearTextBox"
        Me.FiscalYearTextBox.Size = New System.Drawing.Size(385, 20)
        Me.FiscalYearTextBox.TabIndex = 28
        '
        'StartDateTextBox
        '
        Me.StartDateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "StartDate", True))
        Me.StartDateTextBox.Location = New System.Drawing.Point(196, 385)
        Me.StartDateTextBox.Name = "StartDateTextBox"
        Me.StartDateTextBox.Size = New System.Drawing.Size(385, 20)
        Me.StartDateTextBox.TabIndex = 30
        '
        'EndDateTextBox
        '
        Me.EndDateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "EndDate", True))
        Me.EndDateTextBox.Location = New System.Drawing.Point(196, 411)
        Me.EndDateTextBox.Name = "EndDateTextBox"
        Me.EndDateTextBox.Size = New System.Drawing.Size(385, 20)
        Me.EndDateTextBox.TabIndex = 32
        '
        'CurrencyCodeTextBox
        '
        Me.CurrencyCodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "CurrencyCode", True))
        Me.CurrencyCodeTextBox.Location = New System.Drawing.Point(196, 437)
        Me.CurrencyCodeTextBox.Name = "CurrencyCodeTextBox"
        Me.CurrencyCodeTextBox.Size = New System.Drawing.Size(385, 20)
        Me.CurrencyCodeTextBox.TabIndex = 34
        '
        'DateCreatedTextBox
        '
        Me.DateCreatedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "DateCreated", True))
        Me.DateCreatedTextBox.Location = New System.Drawing.Point(196, 463)
        Me.DateCreatedTextBox.Name = "DateCreatedTextBox"
        Me.DateCreatedTextBox.Size = New System.Drawing.Size(385, 20)
        Me.DateCreatedTextBox.TabIndex = 36
        '
        'ProductIDTextBox
        '
        Me.ProductIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "ProductID", True))
        Me.ProductIDTextBox.Location = New System.Drawing.Point(196, 489)
        Me.ProductIDTextBox.Name = "ProductIDTextBox"
        Me.ProductIDTextBox.Size = New System.Drawing.Size(385, 20)
        Me.ProductIDTextBox.TabIndex = 38
        '
        'ProductVersionTextBox
        '
        Me.ProductVersionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "ProductVersion", True))
        Me.ProductVersionTextBox.Location = New System.Drawing.Point(196, 515)
        Me.ProductVersionTextBox.Name = "ProductVersionTextBox"
        Me.ProductVersionTextBox.Size = New System.Drawing.Size(385, 20)
        Me.ProductVersionTextBox.TabIndex = 40
        '
        'HeaderCommentTextBox
        '
        Me.HeaderCommentTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "HeaderComment", True))
        Me.HeaderCommentTextBox.Location = New System.Drawing.Point(196, 541)
        Me.HeaderCommentTextBox.Name = "HeaderCommentTextBox"
        Me.HeaderCommentTextBox.Size = New System.Drawing.Size(385, 20)
        Me.HeaderCommentTextBox.TabIndex = 42
        '
        'TelephoneTextBox
        '
        Me.TelephoneTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "Telephone", True))
        Me.TelephoneTextBox.Location = New System.Drawing.Point(196, 567)
        Me.TelephoneTextBox.Name = "TelephoneTextBox"
        Me.TelephoneTextBox.Size = New System.Drawing.Size(385, 20)
        Me.TelephoneTextBox.TabIndex = 44
        '
        'FaxTextBox
        '
        Me.FaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "Fax", True))
        Me.FaxTextBox.Location = New System.Drawing.Point(196, 593)
        Me.FaxTextBox.Name = "FaxTextBox"
        Me.FaxTextBox.Size = New System.Drawing.Size(385, 20)
        Me.FaxTextBox.TabIndex = 46
        '
        'EmailTextBox
        '
        Me.EmailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "Email", True))
        Me.EmailTextBox.Location = New System.Drawing.Point(196, 619)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(385, 20)
        Me.EmailTextBox.TabIndex = 48
        '
        'WebsiteTextBox
        '
        Me.WebsiteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EMPRESABindingSource, "Website", True))
        Me.WebsiteTextBox.Location = New System.Drawing.Point(196, 645)
        Me.WebsiteTextBox.Name = "WebsiteTextBox"
        Me.WebsiteTextBox.Size = New System.Drawing.Size(385, 20)
        Me.WebsiteTextBox.TabIndex = 50
        '
        'InfoEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(634, 700)
        Me.Controls.Add(AuditFileVersionLabel)
        Me.Controls.Add(Me.AuditFileVersionTextBox)
        Me.Controls.Add(CompanyIDLabel)
        Me.Controls.Add(Me.CompanyIDTextBox)
        Me.Controls.Add(TaxRegistrationNumberLabel)
        Me.Controls.Add(Me.TaxRegistrationNumberTextBox)
        Me.Controls.Add(TaxAccountingBasisLabel)
        Me.Controls.Add(Me.TaxAccountingBasisTextBox)
        Me.Controls.Add(CompanyNameLabel)
        Me.Controls.Add(Me.CompanyNameTextBox)
        Me.Controls.Add(CompanyAddressLabel)
        Me.Controls.Add(Me.CompanyAddressTextBox)
        Me.Controls.Add(BuildingNumberLabel)
        Me.Controls.Add(Me.BuildingNumberTextBox)
        Me.Controls.Add(StreetNameLabel)
        Me.Controls.Add(Me.StreetNameTextBox)
        Me.Controls.Add(AddressDetailLabel)
        Me.Controls.Add(Me.AddressDetailTextBox)
        Me.Controls.Add(CityLabel)
        Me.Controls.Add(Me.CityTextBox)
        Me.Controls.Add(PostalCodeLabel)
        Me.Controls.Add(Me.PostalCodeTextBox)
        Me.Controls.Add(RegionLabel)
        Me.Controls.Add(Me.RegionTextBox)
        Me.Controls.Add(CountryLabel)
        Me.Controls.Add(Me.CountryTextBox)
        Me.Controls.Add(FiscalYearLabel)
        Me.Controls.Add(Me.FiscalYearTextBox)
        Me.Controls.Add(StartDateLabel)
        Me.Controls.Add(Me.StartDateTextBox)
        Me.Controls.Add(EndDateLabel)
        Me.Controls.Add(Me.EndDateTextBox)
        Me.Controls.Add(CurrencyCodeLabel)
        Me.Controls.Add(Me.CurrencyCodeTextBox)
        Me.Controls.Add(DateCreatedLabel)
        Me.Controls.Add(Me.DateCreatedTextBox)
        Me.Controls.Add(ProductIDLabel)
        Me.Controls.Add(Me.ProductIDTextBox)
        Me.Controls.Add(ProductVersionLabel)
        Me.Controls.Add(Me.ProductVersionTextBox)
        Me.Controls.Add(HeaderCommentLabel)
        Me.Controls.Add(Me.HeaderCommentTextBox)
        Me.Controls.Add(TelephoneLabel)
        Me.Controls.Add(Me.TelephoneTextBox)
        Me.Controls.Add(FaxLabel)
        Me.Controls.Add(Me.FaxTextBox)
        Me.Controls.Add(EmailLabel)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(WebsiteLabel)
        Me.Controls.Add(Me.WebsiteTextBox)
        Me.Controls.Add(Me.EMPRESABindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "InfoEmpresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informação da Empresa"
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EMPRESABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EMPRESABindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EMPRESABindingNavigator.ResumeLayout(False)
        Me.EMPRESABindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents EMPRESABindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EMPRESATableAdapter As Brirobex.BrirobexDatasetTableAdapters.EMPRESATableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents EMPRESABindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents EMPRESABindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents AuditFileVersionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxRegistrationNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxAccountingBasisTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BuildingNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StreetNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressDetailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PostalCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CountryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FiscalYearTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StartDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EndDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateCreatedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProductIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProductVersionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HeaderCommentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TelephoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebsiteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
