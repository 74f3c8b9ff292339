Partial Class FrmGroupedProduct
    Inherits Brirobex.View.FrmSimpleMasterDetail

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGroupedProduct))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlDetailDesign = New System.Windows.Forms.Panel()
        Me.GrpWork = New System.Windows.Forms.GroupBox()
        Me.GrpWorkMaster = New System.Windows.Forms.GroupBox()
        Me.TstWorkMaster = New System.Windows.Forms.ToolStrip()
        Me.BtnWorkCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnWorkRemove = New System.Windows.Forms.ToolStripButton()
        Me.BtnWorkSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnWorkCancel = New System.Windows.Forms.ToolStripButton()
        Me.DgvWorkMaster = New System.Windows.Forms.DataGridView()
        Me.GroupedProductWorkID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductWorkDetailID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductWorkWorkCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductWorkQuantity = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductWorkSUUID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductWorkSTag = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GrpWorkDetails = New System.Windows.Forms.GroupBox()
        Me.TxtWorkDescription = New System.Windows.Forms.TextBox()
        Me.LblWorkQuantity = New System.Windows.Forms.Label()
        Me.NumWorkQuantity = New System.Windows.Forms.NumericUpDown()
        Me.LblWorkCode = New System.Windows.Forms.Label()
        Me.CmbWorkCode = New System.Windows.Forms.ComboBox()
        Me.GrpDetail = New System.Windows.Forms.GroupBox()
        Me.GrpDetailMaster = New System.Windows.Forms.GroupBox()
        Me.TstDetailMaster = New System.Windows.Forms.ToolStrip()
        Me.BtnDetailCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnDetailRemove = New System.Windows.Forms.ToolStripButton()
        Me.BtnDetailSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnDetailCancel = New System.Windows.Forms.ToolStripButton()
        Me.DgvDetailMaster = New System.Windows.Forms.DataGridView()
        Me.GroupedProductDetailID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductDetailBodyID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductDetailProductType = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductDetailProductCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductDetailSUUID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductDetailSTag = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GrpDetailDetails = New System.Windows.Forms.GroupBox()
        Me.TxtDetailProductDescription = New System.Windows.Forms.TextBox()
        Me.LblDetailProduct = New System.Windows.Forms.Label()
        Me.CmbDetailProductType = New System.Windows.Forms.ComboBox()
        Me.CmbDetailProductCode = New System.Windows.Forms.ComboBox()
        Me.GrpBody = New System.Windows.Forms.GroupBox()
        Me.GrpBodyMaster = New System.Windows.Forms.GroupBox()
        Me.TstBodyMaster = New System.Windows.Forms.ToolStrip()
        Me.BtnBodyCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnBodyRemove = New System.Windows.Forms.ToolStripButton()
        Me.BtnBodySave = New System.Windows.Forms.ToolStripButton()
        Me.BtnBodyCancel = New System.Windows.Forms.ToolStripButton()
        Me.DgvBodyMaster = New System.Windows.Forms.DataGridView()
        Me.GroupedProductBodyID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodyHeaderID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodyProductType = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodyWidth = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodyHeight = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodyQuantity = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodySUUID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodySTag = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GrpBodyDetails = New System.Windows.Forms.GroupBox()
        Me.TxtBodyNotes = New System.Windows.Forms.TextBox()
        Me.LblBodyNotes = New System.Windows.Forms.Label()
        Me.LblBodyQuantity = New System.Windows.Forms.Label()
        Me.NumBodyQuantity = New System.Windows.Forms.NumericUpDown()
        Me.LblBodyEdgesNumberHeight = New System.Windows.Forms.Label()
        Me.NumBodyEdgesNumberHeight = New System.Windows.Forms.NumericUpDown()
        Me.LblBodyEdgesNumberWidth = New System.Windows.Forms.Label()
        Me.LblBodyEdgesNumber = New System.Windows.Forms.Label()
        Me.NumBodyEdgesNumberWidth = New System.Windows.Forms.NumericUpDown()
        Me.LblBodyHeight = New System.Windows.Forms.Label()
        Me.NumBodyHeight = New System.Windows.Forms.NumericUpDown()
        Me.LblBodyWidth = New System.Windows.Forms.Label()
        Me.NumBodyWidth = New System.Windows.Forms.NumericUpDown()
        Me.CmbBodyProductType = New System.Windows.Forms.ComboBox()
        Me.GrpHeader = New System.Windows.Forms.GroupBox()
        Me.ChkHeaderIsActive = New System.Windows.Forms.CheckBox()
        Me.TxtHeaderComments = New System.Windows.Forms.TextBox()
        Me.LblHeaderComments = New System.Windows.Forms.Label()
        Me.LblHeaderDescription = New System.Windows.Forms.Label()
        Me.TxtHeaderDescription = New System.Windows.Forms.TextBox()
        Me.LblHeaderCode = New System.Windows.Forms.Label()
        Me.TxtHeaderCode = New System.Windows.Forms.TextBox()
        Me.DgvMasterDesign = New System.Windows.Forms.DataGridView()
        Me.ID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Code = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Description = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ChildsCount = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.IsActive = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.CreatedAt = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.CreatedBy = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.UpdatedAt = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.UpdatedBy = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.PnlDetailDesign.SuspendLayout()
        Me.GrpWork.SuspendLayout()
        Me.GrpWorkMaster.SuspendLayout()
        Me.TstWorkMaster.SuspendLayout()
        CType(Me.DgvWorkMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpWorkDetails.SuspendLayout()
        CType(Me.NumWorkQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDetail.SuspendLayout()
        Me.GrpDetailMaster.SuspendLayout()
        Me.TstDetailMaster.SuspendLayout()
        CType(Me.DgvDetailMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDetailDetails.SuspendLayout()
        Me.GrpBody.SuspendLayout()
        Me.GrpBodyMaster.SuspendLayout()
        Me.TstBodyMaster.SuspendLayout()
        CType(Me.DgvBodyMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBodyDetails.SuspendLayout()
        CType(Me.NumBodyQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBodyEdgesNumberHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBodyEdgesNumberWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBodyHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBodyWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.DgvMasterDesign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlDetailDesign
        '
        resources.ApplyResources(Me.PnlDetailDesign, "PnlDetailDesign")
        Me.PnlDetailDesign.Controls.Add(Me.GrpWork)
        Me.PnlDetailDesign.Controls.Add(Me.GrpDetail)
        Me.PnlDetailDesign.Controls.Add(Me.GrpBody)
        Me.PnlDetailDesign.Controls.Add(Me.GrpHeader)
        Me.PnlDetailDesign.Name = "PnlDetailDesign"
        '
        'GrpWork
        '
        resources.ApplyResources(Me.GrpWork, "GrpWork")
        Me.GrpWork.Controls.Add(Me.GrpWorkMaster)
        Me.GrpWork.Controls.Add(Me.GrpWorkDetails)
        Me.GrpWork.Name = "GrpWork"
        Me.GrpWork.TabStop = False
        '
        'GrpWorkMaster
        '
        resources.ApplyResources(Me.GrpWorkMaster, "GrpWorkMaster")
        Me.GrpWorkMaster.Controls.Add(Me.TstWorkMaster)
        Me.GrpWorkMaster.Controls.Add(Me.DgvWorkMaster)
        Me.GrpWorkMaster.Name = "GrpWorkMaster"
        Me.GrpWorkMaster.TabStop = False
        '
        'TstWorkMaster
        '
        resources.ApplyResources(Me.TstWorkMaster, "TstWorkMaster")
        Me.TstWorkMaster.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnWorkCreate, Me.BtnWorkRemove, Me.BtnWorkSave, Me.BtnWorkCancel})
        Me.TstWorkMaster.Name = "TstWorkMaster"
        '
        'BtnWorkCreate
        '
        resources.ApplyResources(Me.BtnWorkCreate, "BtnWorkCreate")
        Me.BtnWorkCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnWorkCreate.Image = My.Resources.Resources.add
        Me.BtnWorkCreate.Name = "BtnWorkCreate"
        '
        'BtnWorkRemove
        '
        resources.ApplyResources(Me.BtnWorkRemove, "BtnWorkRemove")
        Me.BtnWorkRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnWorkRemove.Image = My.Resources.Resources.delete
        Me.BtnWorkRemove.Name = "BtnWorkRemove"
        '
        'BtnWorkSave
        '
        resources.ApplyResources(Me.BtnWorkSave, "BtnWorkSave")
        Me.BtnWorkSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnWorkSave.Image = My.Resources.Resources.save
        Me.BtnWorkSave.Name = "BtnWorkSave"
        '
        'BtnWorkCancel
        '
        resources.ApplyResources(Me.BtnWorkCancel, "BtnWorkCancel")
        Me.BtnWorkCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnWorkCancel.Image = My.Resources.Resources.cancel
        Me.BtnWorkCancel.Name = "BtnWorkCancel"
        '
        'DgvWorkMaster
        '
        resources.ApplyResources(Me.DgvWorkMaster, "DgvWorkMaster")
        Me.DgvWorkMaster.AllowUserToAddRows = False
        Me.DgvWorkMaster.AllowUserToDeleteRows = False
        Me.DgvWorkMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvWorkMaster.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GroupedProductWorkID, Me.GroupedProductWorkDetailID, Me.GroupedProductWorkWorkCode, Me.GroupedProductWorkQuantity, Me.GroupedProductWorkSUUID, Me.GroupedProductWorkSTag})
        Me.DgvWorkMaster.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvWorkMaster.MultiSelect = False
        Me.DgvWorkMaster.Name = "DgvWorkMaster"
        Me.DgvWorkMaster.ReadOnly = True
        Me.DgvWorkMaster.RowHeadersVisible = False
        Me.DgvWorkMaster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GroupedProductWorkID
        '
        Me.GroupedProductWorkID.DataPropertyName = _IdFieldName
        resources.ApplyResources(Me.GroupedProductWorkID, "GroupedProductWorkID")
        Me.GroupedProductWorkID.Name = "GroupedProductWorkID"
        Me.GroupedProductWorkID.ReadOnly = True
        '
        'GroupedProductWorkDetailID
        '
        Me.GroupedProductWorkDetailID.DataPropertyName = "DetailID"
        resources.ApplyResources(Me.GroupedProductWorkDetailID, "GroupedProductWorkDetailID")
        Me.GroupedProductWorkDetailID.Name = "GroupedProductWorkDetailID"
        Me.GroupedProductWorkDetailID.ReadOnly = True
        '
        'GroupedProductWorkWorkCode
        '
        Me.GroupedProductWorkWorkCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GroupedProductWorkWorkCode.DataPropertyName = "WorkCode"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GroupedProductWorkWorkCode.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.GroupedProductWorkWorkCode, "GroupedProductWorkWorkCode")
        Me.GroupedProductWorkWorkCode.Name = "GroupedProductWorkWorkCode"
        Me.GroupedProductWorkWorkCode.ReadOnly = True
        '
        'GroupedProductWorkQuantity
        '
        Me.GroupedProductWorkQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GroupedProductWorkQuantity.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.GroupedProductWorkQuantity, "GroupedProductWorkQuantity")
        Me.GroupedProductWorkQuantity.Name = "GroupedProductWorkQuantity"
        Me.GroupedProductWorkQuantity.ReadOnly = True
        '
        'GroupedProductWorkSUUID
        '
        Me.GroupedProductWorkSUUID.DataPropertyName = "SUUID"
        resources.ApplyResources(Me.GroupedProductWorkSUUID, "GroupedProductWorkSUUID")
        Me.GroupedProductWorkSUUID.Name = "GroupedProductWorkSUUID"
        Me.GroupedProductWorkSUUID.ReadOnly = True
        '
        'GroupedProductWorkSTag
        '
        Me.GroupedProductWorkSTag.DataPropertyName = "STag"
        resources.ApplyResources(Me.GroupedProductWorkSTag, "GroupedProductWorkSTag")
        Me.GroupedProductWorkSTag.Name = "GroupedProductWorkSTag"
        Me.GroupedProductWorkSTag.ReadOnly = True
        '
        'GrpWorkDetails
        '
        resources.ApplyResources(Me.GrpWorkDetails, "GrpWorkDetails")
        Me.GrpWorkDetails.Controls.Add(Me.TxtWorkDescription)
        Me.GrpWorkDetails.Controls.Add(Me.LblWorkQuantity)
        Me.GrpWorkDetails.Controls.Add(Me.NumWorkQuantity)
        Me.GrpWorkDetails.Controls.Add(Me.LblWorkCode)
        Me.GrpWorkDetails.Controls.Add(Me.CmbWorkCode)
        Me.GrpWorkDetails.Name = "GrpWorkDetails"
        Me.GrpWorkDetails.TabStop = False
        '
        'TxtWorkDescription
        '
        resources.ApplyResources(Me.TxtWorkDescription, "TxtWorkDescription")
        Me.TxtWorkDescription.Name = "TxtWorkDescription"
        Me.TxtWorkDescription.ReadOnly = True
        '
        'LblWorkQuantity
        '
        resources.ApplyResources(Me.LblWorkQuantity, "LblWorkQuantity")
        Me.LblWorkQuantity.Name = "LblWorkQuantity"
        '
        'NumWorkQuantity
        '
        resources.ApplyResources(Me.NumWorkQuantity, "NumWorkQuantity")
        Me.NumWorkQuantity.DecimalPlaces = 2
        Me.NumWorkQuantity.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumWorkQuantity.Name = "NumWorkQuantity"
        '
        'LblWorkCode
        '
        resources.ApplyResources(Me.LblWorkCode, "LblWorkCode")
        Me.LblWorkCode.Name = "LblWorkCode"
        '
        'CmbWorkCode
        '
        resources.ApplyResources(Me.CmbWorkCode, "CmbWorkCode")
        Me.CmbWorkCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbWorkCode.FormattingEnabled = True
        Me.CmbWorkCode.Name = "CmbWorkCode"
        '
        'GrpDetail
        '
        resources.ApplyResources(Me.GrpDetail, "GrpDetail")
        Me.GrpDetail.Controls.Add(Me.GrpDetailMaster)
        Me.GrpDetail.Controls.Add(Me.GrpDetailDetails)
        Me.GrpDetail.Name = "GrpDetail"
        Me.GrpDetail.TabStop = False
        '
        'GrpDetailMaster
        '
        resources.ApplyResources(Me.GrpDetailMaster, "GrpDetailMaster")
        Me.GrpDetailMaster.Controls.Add(Me.TstDetailMaster)
        Me.GrpDetailMaster.Controls.Add(Me.DgvDetailMaster)
        Me.GrpDetailMaster.Name = "GrpDetailMaster"
        Me.GrpDetailMaster.TabStop = False
        '
        'TstDetailMaster
        '
        resources.ApplyResources(Me.TstDetailMaster, "TstDetailMaster")
        Me.TstDetailMaster.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnDetailCreate, Me.BtnDetailRemove, Me.BtnDetailSave, Me.BtnDetailCancel})
        Me.TstDetailMaster.Name = "TstDetailMaster"
        '
        'BtnDetailCreate
        '
        resources.ApplyResources(Me.BtnDetailCreate, "BtnDetailCreate")
        Me.BtnDetailCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailCreate.Image = My.Resources.Resources.add
        Me.BtnDetailCreate.Name = "BtnDetailCreate"
        '
        'BtnDetailRemove
        '
        resources.ApplyResources(Me.BtnDetailRemove, "BtnDetailRemove")
        Me.BtnDetailRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailRemove.Image = My.Resources.Resources.delete
        Me.BtnDetailRemove.Name = "BtnDetailRemove"
        '
        'BtnDetailSave
        '
        resources.ApplyResources(Me.BtnDetailSave, "BtnDetailSave")
        Me.BtnDetailSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailSave.Image = My.Resources.Resources.save
        Me.BtnDetailSave.Name = "BtnDetailSave"
        '
        'BtnDetailCancel
        '
        resources.ApplyResources(Me.BtnDetailCancel, "BtnDetailCancel")
        Me.BtnDetailCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailCancel.Image = My.Resources.Resources.cancel
        Me.BtnDetailCancel.Name = "BtnDetailCancel"
        '
        'DgvDetailMaster
        '
        resources.ApplyResources(Me.DgvDetailMaster, "DgvDetailMaster")
        Me.DgvDetailMaster.AllowUserToAddRows = False
        Me.DgvDetailMaster.AllowUserToDeleteRows = False
        Me.DgvDetailMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetailMaster.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GroupedProductDetailID, Me.GroupedProductDetailBodyID, Me.GroupedProductDetailProductType, Me.GroupedProductDetailProductCode, Me.GroupedProductDetailSUUID, Me.GroupedProductDetailSTag})
        Me.DgvDetailMaster.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvDetailMaster.MultiSelect = False
        Me.DgvDetailMaster.Name = "DgvDetailMaster"
        Me.DgvDetailMaster.ReadOnly = True
        Me.DgvDetailMaster.RowHeadersVisible = False
        Me.DgvDetailMaster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GroupedProductDetailID
        '
        Me.GroupedProductDetailID.DataPropertyName = _IdFieldName
        resources.ApplyResources(Me.GroupedProductDetailID, "GroupedProductDetailID")
        Me.GroupedProductDetailID.Name = "GroupedProductDetailID"
        Me.GroupedProductDetailID.ReadOnly = True
        '
        'GroupedProductDetailBodyID
        '
        Me.GroupedProductDetailBodyID.DataPropertyName = "BodyID"
        resources.ApplyResources(Me.GroupedProductDetailBodyID, "GroupedProductDetailBodyID")
        Me.GroupedProductDetailBodyID.Name = "GroupedProductDetailBodyID"
        Me.GroupedProductDetailBodyID.ReadOnly = True
        '
        'GroupedProductDetailProductType
        '
        Me.GroupedProductDetailProductType.DataPropertyName = "ProductType"
        resources.ApplyResources(Me.GroupedProductDetailProductType, "GroupedProductDetailProductType")
        Me.GroupedProductDetailProductType.Name = "GroupedProductDetailProductType"
        Me.GroupedProductDetailProductType.ReadOnly = True
        '
        'GroupedProductDetailProductCode
        '
        Me.GroupedProductDetailProductCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GroupedProductDetailProductCode.DataPropertyName = "ProductCode"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GroupedProductDetailProductCode.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.GroupedProductDetailProductCode, "GroupedProductDetailProductCode")
        Me.GroupedProductDetailProductCode.Name = "GroupedProductDetailProductCode"
        Me.GroupedProductDetailProductCode.ReadOnly = True
        '
        'GroupedProductDetailSUUID
        '
        Me.GroupedProductDetailSUUID.DataPropertyName = "SUUID"
        resources.ApplyResources(Me.GroupedProductDetailSUUID, "GroupedProductDetailSUUID")
        Me.GroupedProductDetailSUUID.Name = "GroupedProductDetailSUUID"
        Me.GroupedProductDetailSUUID.ReadOnly = True
        Me.GroupedProductDetailSUUID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductDetailSUUID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GroupedProductDetailSTag
        '
        Me.GroupedProductDetailSTag.DataPropertyName = "STag"
        resources.ApplyResources(Me.GroupedProductDetailSTag, "GroupedProductDetailSTag")
        Me.GroupedProductDetailSTag.Name = "GroupedProductDetailSTag"
        Me.GroupedProductDetailSTag.ReadOnly = True
        Me.GroupedProductDetailSTag.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductDetailSTag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GrpDetailDetails
        '
        resources.ApplyResources(Me.GrpDetailDetails, "GrpDetailDetails")
        Me.GrpDetailDetails.Controls.Add(Me.TxtDetailProductDescription)
        Me.GrpDetailDetails.Controls.Add(Me.LblDetailProduct)
        Me.GrpDetailDetails.Controls.Add(Me.CmbDetailProductType)
        Me.GrpDetailDetails.Controls.Add(Me.CmbDetailProductCode)
        Me.GrpDetailDetails.Name = "GrpDetailDetails"
        Me.GrpDetailDetails.TabStop = False
        '
        'TxtDetailProductDescription
        '
        resources.ApplyResources(Me.TxtDetailProductDescription, "TxtDetailProductDescription")
        Me.TxtDetailProductDescription.Name = "TxtDetailProductDescription"
        Me.TxtDetailProductDescription.ReadOnly = True
        '
        'LblDetailProduct
        '
        resources.ApplyResources(Me.LblDetailProduct, "LblDetailProduct")
        Me.LblDetailProduct.Name = "LblDetailProduct"
        '
        'CmbDetailProductType
        '
        resources.ApplyResources(Me.CmbDetailProductType, "CmbDetailProductType")
        Me.CmbDetailProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDetailProductType.FormattingEnabled = True
        Me.CmbDetailProductType.Items.AddRange(New Object() {resources.GetString("CmbDetailProductType.Items"), resources.GetString("CmbDetailProductType.Items1"), resources.GetString("CmbDetailProductType.Items2"), resources.GetString("CmbDetailProductType.Items3")})
        Me.CmbDetailProductType.Name = "CmbDetailProductType"
        '
        'CmbDetailProductCode
        '
        resources.ApplyResources(Me.CmbDetailProductCode, "CmbDetailProductCode")
        Me.CmbDetailProductCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDetailProductCode.FormattingEnabled = True
        Me.CmbDetailProductCode.Name = "CmbDetailProductCode"
        '
        'GrpBody
        '
        resources.ApplyResources(Me.GrpBody, "GrpBody")
        Me.GrpBody.Controls.Add(Me.GrpBodyMaster)
        Me.GrpBody.Controls.Add(Me.GrpBodyDetails)
        Me.GrpBody.Name = "GrpBody"
        Me.GrpBody.TabStop = False
        '
        'GrpBodyMaster
        '
        resources.ApplyResources(Me.GrpBodyMaster, "GrpBodyMaster")
        Me.GrpBodyMaster.Controls.Add(Me.TstBodyMaster)
        Me.GrpBodyMaster.Controls.Add(Me.DgvBodyMaster)
        Me.GrpBodyMaster.Name = "GrpBodyMaster"
        Me.GrpBodyMaster.TabStop = False
        '
        'TstBodyMaster
        '
        resources.ApplyResources(Me.TstBodyMaster, "TstBodyMaster")
        Me.TstBodyMaster.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnBodyCreate, Me.BtnBodyRemove, Me.BtnBodySave, Me.BtnBodyCancel})
        Me.TstBodyMaster.Name = "TstBodyMaster"
        '
        'BtnBodyCreate
        '
        resources.ApplyResources(Me.BtnBodyCreate, "BtnBodyCreate")
        Me.BtnBodyCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnBodyCreate.Image = My.Resources.Resources.add
        Me.BtnBodyCreate.Name = "BtnBodyCreate"
        '
        'BtnBodyRemove
        '
        resources.ApplyResources(Me.BtnBodyRemove, "BtnBodyRemove")
        Me.BtnBodyRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnBodyRemove.Image = My.Resources.Resources.delete
        Me.BtnBodyRemove.Name = "BtnBodyRemove"
        '
        'BtnBodySave
        '
        resources.ApplyResources(Me.BtnBodySave, "BtnBodySave")
        Me.BtnBodySave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnBodySave.Image = My.Resources.Resources.save
        Me.BtnBodySave.Name = "BtnBodySave"
        '
        'BtnBodyCancel
        '
        resources.ApplyResources(Me.BtnBodyCancel, "BtnBodyCancel")
        Me.BtnBodyCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnBodyCancel.Image = My.Resources.Resources.cancel
        Me.BtnBodyCancel.Name = "BtnBodyCancel"
        '
        'DgvBodyMaster
        '
        resources.ApplyResources(Me.DgvBodyMaster, "DgvBodyMaster")
        Me.DgvBodyMaster.AllowUserToAddRows = False
        Me.DgvBodyMaster.AllowUserToDeleteRows = False
        Me.DgvBodyMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvBodyMaster.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GroupedProductBodyID, Me.GroupedProductBodyHeaderID, Me.GroupedProductBodyProductType, Me.GroupedProductBodyWidth, Me.GroupedProductBodyHeight, Me.GroupedProductBodyQuantity, Me.GroupedProductBodySUUID, Me.GroupedProductBodySTag})
        Me.DgvBodyMaster.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvBodyMaster.MultiSelect = False
        Me.DgvBodyMaster.Name = "DgvBodyMaster"
        Me.DgvBodyMaster.ReadOnly = True
        Me.DgvBodyMaster.RowHeadersVisible = False
        Me.DgvBodyMaster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GroupedProductBodyID
        '
        Me.GroupedProductBodyID.DataPropertyName = _IdFieldName
        resources.ApplyResources(Me.GroupedProductBodyID, "GroupedProductBodyID")
        Me.GroupedProductBodyID.Name = "GroupedProductBodyID"
        Me.GroupedProductBodyID.ReadOnly = True
        '
        'GroupedProductBodyHeaderID
        '
        Me.GroupedProductBodyHeaderID.DataPropertyName = "HeaderID"
        resources.ApplyResources(Me.GroupedProductBodyHeaderID, "GroupedProductBodyHeaderID")
        Me.GroupedProductBodyHeaderID.Name = "GroupedProductBodyHeaderID"
        Me.GroupedProductBodyHeaderID.ReadOnly = True
        Me.GroupedProductBodyHeaderID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductBodyHeaderID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GroupedProductBodyProductType
        '
        Me.GroupedProductBodyProductType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GroupedProductBodyProductType.DataPropertyName = "ProductType"
        resources.ApplyResources(Me.GroupedProductBodyProductType, "GroupedProductBodyProductType")
        Me.GroupedProductBodyProductType.Name = "GroupedProductBodyProductType"
        Me.GroupedProductBodyProductType.ReadOnly = True
        '
        'GroupedProductBodyWidth
        '
        Me.GroupedProductBodyWidth.DataPropertyName = "Width"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GroupedProductBodyWidth.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.GroupedProductBodyWidth, "GroupedProductBodyWidth")
        Me.GroupedProductBodyWidth.Name = "GroupedProductBodyWidth"
        Me.GroupedProductBodyWidth.ReadOnly = True
        '
        'GroupedProductBodyHeight
        '
        Me.GroupedProductBodyHeight.DataPropertyName = "Height"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GroupedProductBodyHeight.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.GroupedProductBodyHeight, "GroupedProductBodyHeight")
        Me.GroupedProductBodyHeight.Name = "GroupedProductBodyHeight"
        Me.GroupedProductBodyHeight.ReadOnly = True
        '
        'GroupedProductBodyQuantity
        '
        Me.GroupedProductBodyQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GroupedProductBodyQuantity.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.GroupedProductBodyQuantity, "GroupedProductBodyQuantity")
        Me.GroupedProductBodyQuantity.Name = "GroupedProductBodyQuantity"
        Me.GroupedProductBodyQuantity.ReadOnly = True
        '
        'GroupedProductBodySUUID
        '
        Me.GroupedProductBodySUUID.DataPropertyName = "SUUID"
        resources.ApplyResources(Me.GroupedProductBodySUUID, "GroupedProductBodySUUID")
        Me.GroupedProductBodySUUID.Name = "GroupedProductBodySUUID"
        Me.GroupedProductBodySUUID.ReadOnly = True
        '
        'GroupedProductBodySTag
        '
        Me.GroupedProductBodySTag.DataPropertyName = "STag"
        resources.ApplyResources(Me.GroupedProductBodySTag, "GroupedProductBodySTag")
        Me.GroupedProductBodySTag.Name = "GroupedProductBodySTag"
        Me.GroupedProductBodySTag.ReadOnly = True
        Me.GroupedProductBodySTag.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductBodySTag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GrpBodyDetails
        '
        resources.ApplyResources(Me.GrpBodyDetails, "GrpBodyDetails")
        Me.GrpBodyDetails.Controls.Add(Me.TxtBodyNotes)
        Me.GrpBodyDetails.Controls.Add(Me.LblBodyNotes)
        Me.GrpBodyDetails.Controls.Add(Me.LblBodyQuantity)
        Me.GrpBodyDetails.Controls.Add(Me.NumBodyQuantity)
        Me.GrpBodyDetails.Controls.Add(Me.LblBodyEdgesNumberHeight)
        Me.GrpBodyDetails.Controls.Add(Me.NumBodyEdgesNumberHeight)
        Me.GrpBodyDetails.Controls.Add(Me.LblBodyEdgesNumberWidth)
        Me.GrpBodyDetails.Controls.Add(Me.LblBodyEdgesNumber)
        Me.GrpBodyDetails.Controls.Add(Me.NumBodyEdgesNumberWidth)
        Me.GrpBodyDetails.Controls.Add(Me.LblBodyHeight)
        Me.GrpBodyDetails.Controls.Add(Me.NumBodyHeight)
        Me.GrpBodyDetails.Controls.Add(Me.LblBodyWidth)
        Me.GrpBodyDetails.Controls.Add(Me.NumBodyWidth)
        Me.GrpBodyDetails.Controls.Add(Me.CmbBodyProductType)
        Me.GrpBodyDetails.Name = "GrpBodyDetails"
        Me.GrpBodyDetails.TabStop = False
        '
        'TxtBodyNotes
        '
        resources.ApplyResources(Me.TxtBodyNotes, "TxtBodyNotes")
        Me.TxtBodyNotes.Name = "TxtBodyNotes"
        '
        'LblBodyNotes
        '
        resources.ApplyResources(Me.LblBodyNotes, "LblBodyNotes")
        Me.LblBodyNotes.Name = "LblBodyNotes"
        '
        'LblBodyQuantity
        '
        resources.ApplyResources(Me.LblBodyQuantity, "LblBodyQuantity")
        Me.LblBodyQuantity.Name = "LblBodyQuantity"
        '
        'NumBodyQuantity
        '
        resources.ApplyResources(Me.NumBodyQuantity, "NumBodyQuantity")
        Me.NumBodyQuantity.DecimalPlaces = 2
        Me.NumBodyQuantity.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumBodyQuantity.Name = "NumBodyQuantity"
        Me.NumBodyQuantity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblBodyEdgesNumberHeight
        '
        resources.ApplyResources(Me.LblBodyEdgesNumberHeight, "LblBodyEdgesNumberHeight")
        Me.LblBodyEdgesNumberHeight.Name = "LblBodyEdgesNumberHeight"
        '
        'NumBodyEdgesNumberHeight
        '
        resources.ApplyResources(Me.NumBodyEdgesNumberHeight, "NumBodyEdgesNumberHeight")
        Me.NumBodyEdgesNumberHeight.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumBodyEdgesNumberHeight.Name = "NumBodyEdgesNumberHeight"
        '
        'LblBodyEdgesNumberWidth
        '
        resources.ApplyResources(Me.LblBodyEdgesNumberWidth, "LblBodyEdgesNumberWidth")
        Me.LblBodyEdgesNumberWidth.Name = "LblBodyEdgesNumberWidth"
        '
        'LblBodyEdgesNumber
        '
        resources.ApplyResources(Me.LblBodyEdgesNumber, "LblBodyEdgesNumber")
        Me.LblBodyEdgesNumber.Name = "LblBodyEdgesNumber"
        '
        'NumBodyEdgesNumberWidth
        '
        resources.ApplyResources(Me.NumBodyEdgesNumberWidth, "NumBodyEdgesNumberWidth")
        Me.NumBodyEdgesNumberWidth.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumBodyEdgesNumberWidth.Name = "NumBodyEdgesNumberWidth"
        '
        'LblBodyHeight
        '
        resources.ApplyResources(Me.LblBodyHeight, "LblBodyHeight")
        Me.LblBodyHeight.Name = "LblBodyHeight"
        '
        'NumBodyHeight
        '
        resources.ApplyResources(Me.NumBodyHeight, "NumBodyHeight")
        Me.NumBodyHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumBodyHeight.Name = "NumBodyHeight"
        '
        'LblBodyWidth
        '
        resources.ApplyResources(Me.LblBodyWidth, "LblBodyWidth")
        Me.LblBodyWidth.Name = "LblBodyWidth"
        '
        'NumBodyWidth
        '
        resources.ApplyResources(Me.NumBodyWidth, "NumBodyWidth")
        Me.NumBodyWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumBodyWidth.Name = "NumBodyWidth"
        '
        'CmbBodyProductType
        '
        resources.ApplyResources(Me.CmbBodyProductType, "CmbBodyProductType")
        Me.CmbBodyProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBodyProductType.FormattingEnabled = True
        Me.CmbBodyProductType.Name = "CmbBodyProductType"
        '
        'GrpHeader
        '
        resources.ApplyResources(Me.GrpHeader, "GrpHeader")
        Me.GrpHeader.Controls.Add(Me.ChkHeaderIsActive)
        Me.GrpHeader.Controls.Add(Me.TxtHeaderComments)
        Me.GrpHeader.Controls.Add(Me.LblHeaderComments)
        Me.GrpHeader.Controls.Add(Me.LblHeaderDescription)
        Me.GrpHeader.Controls.Add(Me.TxtHeaderDescription)
        Me.GrpHeader.Controls.Add(Me.LblHeaderCode)
        Me.GrpHeader.Controls.Add(Me.TxtHeaderCode)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.TabStop = False
        '
        'ChkHeaderIsActive
        '
        resources.ApplyResources(Me.ChkHeaderIsActive, "ChkHeaderIsActive")
        Me.ChkHeaderIsActive.Name = "ChkHeaderIsActive"
        Me.ChkHeaderIsActive.UseVisualStyleBackColor = True
        '
        'TxtHeaderComments
        '
        resources.ApplyResources(Me.TxtHeaderComments, "TxtHeaderComments")
        Me.TxtHeaderComments.Name = "TxtHeaderComments"
        '
        'LblHeaderComments
        '
        resources.ApplyResources(Me.LblHeaderComments, "LblHeaderComments")
        Me.LblHeaderComments.Name = "LblHeaderComments"
        '
        'LblHeaderDescription
        '
        resources.ApplyResources(Me.LblHeaderDescription, "LblHeaderDescription")
        Me.LblHeaderDescription.Name = "LblHeaderDescription"
        '
        'TxtHeaderDescription
        '
        resources.ApplyResources(Me.TxtHeaderDescription, "TxtHeaderDescription")
        Me.TxtHeaderDescription.Name = "TxtHeaderDescription"
        '
        'LblHeaderCode
        '
        resources.ApplyResources(Me.LblHeaderCode, "LblHeaderCode")
        Me.LblHeaderCode.Name = "LblHeaderCode"
        '
        'TxtHeaderCode
        '
        resources.ApplyResources(Me.TxtHeaderCode, "TxtHeaderCode")
        Me.TxtHeaderCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtHeaderCode.Name = "TxtHeaderCode"
        '
        'DgvMasterDesign
        '
        resources.ApplyResources(Me.DgvMasterDesign, "DgvMasterDesign")
        Me.DgvMasterDesign.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMasterDesign.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Code, Me.Description, Me.ChildsCount, Me.IsActive, Me.CreatedAt, Me.CreatedBy, Me.UpdatedAt, Me.UpdatedBy})
        Me.DgvMasterDesign.Name = "DgvMasterDesign"
        '
        'ID
        '
        Me.ID.DataPropertyName = _IdFieldName
        resources.ApplyResources(Me.ID, _IdFieldName)
        Me.ID.Name = _IdFieldName
        '
        'Code
        '
        Me.Code.DataPropertyName = "Code"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Code.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.Code, "Code")
        Me.Code.Name = "Code"
        '
        'Description
        '
        Me.Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Description.DataPropertyName = "Description"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Description.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.Description, "Description")
        Me.Description.Name = "Description"
        '
        'ChildsCount
        '
        Me.ChildsCount.DataPropertyName = "ChildsCount"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ChildsCount.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.ChildsCount, "ChildsCount")
        Me.ChildsCount.Name = "ChildsCount"
        '
        'IsActive
        '
        Me.IsActive.Checked = True
        Me.IsActive.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.IsActive.CheckValue = "N"
        Me.IsActive.DataPropertyName = "IsActive"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IsActive.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.IsActive, "IsActive")
        Me.IsActive.Name = "IsActive"
        '
        'CreatedAt
        '
        Me.CreatedAt.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.CreatedAt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CreatedAt.ButtonClear.DisplayPosition = CType(resources.GetObject("CreatedAt.ButtonClear.DisplayPosition"), Integer)
        Me.CreatedAt.ButtonClear.Image = CType(resources.GetObject("CreatedAt.ButtonClear.Image"), System.Drawing.Image)
        Me.CreatedAt.ButtonClear.Text = resources.GetString("CreatedAt.ButtonClear.Text")
        Me.CreatedAt.ButtonClear.Tooltip = resources.GetString("CreatedAt.ButtonClear.Tooltip")
        Me.CreatedAt.ButtonCustom.DisplayPosition = CType(resources.GetObject("CreatedAt.ButtonCustom.DisplayPosition"), Integer)
        Me.CreatedAt.ButtonCustom.Image = CType(resources.GetObject("CreatedAt.ButtonCustom.Image"), System.Drawing.Image)
        Me.CreatedAt.ButtonCustom.Text = resources.GetString("CreatedAt.ButtonCustom.Text")
        Me.CreatedAt.ButtonCustom.Tooltip = resources.GetString("CreatedAt.ButtonCustom.Tooltip")
        Me.CreatedAt.ButtonCustom2.DisplayPosition = CType(resources.GetObject("CreatedAt.ButtonCustom2.DisplayPosition"), Integer)
        Me.CreatedAt.ButtonCustom2.Image = CType(resources.GetObject("CreatedAt.ButtonCustom2.Image"), System.Drawing.Image)
        Me.CreatedAt.ButtonCustom2.Text = resources.GetString("CreatedAt.ButtonCustom2.Text")
        Me.CreatedAt.ButtonCustom2.Tooltip = resources.GetString("CreatedAt.ButtonCustom2.Tooltip")
        Me.CreatedAt.ButtonDropDown.DisplayPosition = CType(resources.GetObject("CreatedAt.ButtonDropDown.DisplayPosition"), Integer)
        Me.CreatedAt.ButtonDropDown.Image = CType(resources.GetObject("CreatedAt.ButtonDropDown.Image"), System.Drawing.Image)
        Me.CreatedAt.ButtonDropDown.Text = resources.GetString("CreatedAt.ButtonDropDown.Text")
        Me.CreatedAt.ButtonDropDown.Tooltip = resources.GetString("CreatedAt.ButtonDropDown.Tooltip")
        Me.CreatedAt.ButtonFreeText.DisplayPosition = CType(resources.GetObject("CreatedAt.ButtonFreeText.DisplayPosition"), Integer)
        Me.CreatedAt.ButtonFreeText.Image = CType(resources.GetObject("CreatedAt.ButtonFreeText.Image"), System.Drawing.Image)
        Me.CreatedAt.ButtonFreeText.Text = resources.GetString("CreatedAt.ButtonFreeText.Text")
        Me.CreatedAt.ButtonFreeText.Tooltip = resources.GetString("CreatedAt.ButtonFreeText.Tooltip")
        resources.ApplyResources(Me.CreatedAt, "CreatedAt")
        Me.CreatedAt.DataPropertyName = "CreatedAt"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CreatedAt.DefaultCellStyle = DataGridViewCellStyle16
        Me.CreatedAt.Format = DevComponents.Editors.eDateTimePickerFormat.Long
        Me.CreatedAt.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.CreatedAt.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CreatedAt.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.CreatedAt.MonthCalendar.Category = resources.GetString("CreatedAt.MonthCalendar.Category")
        Me.CreatedAt.MonthCalendar.CommandParameter = CType(resources.GetObject("CreatedAt.MonthCalendar.CommandParameter"), Object)
        Me.CreatedAt.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CreatedAt.MonthCalendar.DayNames = CType(resources.GetObject("CreatedAt.MonthCalendar.DayNames"), String())
        Me.CreatedAt.MonthCalendar.Description = resources.GetString("CreatedAt.MonthCalendar.Description")
        Me.CreatedAt.MonthCalendar.DisplayMonth = New Date(2018, 10, 1, 0, 0, 0, 0)
        Me.CreatedAt.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CreatedAt.MonthCalendar.Tag = CType(resources.GetObject("CreatedAt.MonthCalendar.Tag"), Object)
        Me.CreatedAt.MonthCalendar.Text = resources.GetString("CreatedAt.MonthCalendar.Text")
        Me.CreatedAt.MonthCalendar.Tooltip = resources.GetString("CreatedAt.MonthCalendar.Tooltip")
        Me.CreatedAt.Name = "CreatedAt"
        '
        'CreatedBy
        '
        Me.CreatedBy.DataPropertyName = "CreatedBy"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CreatedBy.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.CreatedBy, "CreatedBy")
        Me.CreatedBy.Name = "CreatedBy"
        '
        'UpdatedAt
        '
        Me.UpdatedAt.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.UpdatedAt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdatedAt.ButtonClear.DisplayPosition = CType(resources.GetObject("UpdatedAt.ButtonClear.DisplayPosition"), Integer)
        Me.UpdatedAt.ButtonClear.Image = CType(resources.GetObject("UpdatedAt.ButtonClear.Image"), System.Drawing.Image)
        Me.UpdatedAt.ButtonClear.Text = resources.GetString("UpdatedAt.ButtonClear.Text")
        Me.UpdatedAt.ButtonClear.Tooltip = resources.GetString("UpdatedAt.ButtonClear.Tooltip")
        Me.UpdatedAt.ButtonCustom.DisplayPosition = CType(resources.GetObject("UpdatedAt.ButtonCustom.DisplayPosition"), Integer)
        Me.UpdatedAt.ButtonCustom.Image = CType(resources.GetObject("UpdatedAt.ButtonCustom.Image"), System.Drawing.Image)
        Me.UpdatedAt.ButtonCustom.Text = resources.GetString("UpdatedAt.ButtonCustom.Text")
        Me.UpdatedAt.ButtonCustom.Tooltip = resources.GetString("UpdatedAt.ButtonCustom.Tooltip")
        Me.UpdatedAt.ButtonCustom2.DisplayPosition = CType(resources.GetObject("UpdatedAt.ButtonCustom2.DisplayPosition"), Integer)
        Me.UpdatedAt.ButtonCustom2.Image = CType(resources.GetObject("UpdatedAt.ButtonCustom2.Image"), System.Drawing.Image)
        Me.UpdatedAt.ButtonCustom2.Text = resources.GetString("UpdatedAt.ButtonCustom2.Text")
        Me.UpdatedAt.ButtonCustom2.Tooltip = resources.GetString("UpdatedAt.ButtonCustom2.Tooltip")
        Me.UpdatedAt.ButtonDropDown.DisplayPosition = CType(resources.GetObject("UpdatedAt.ButtonDropDown.DisplayPosition"), Integer)
        Me.UpdatedAt.ButtonDropDown.Image = CType(resources.GetObject("UpdatedAt.ButtonDropDown.Image"), System.Drawing.Image)
        Me.UpdatedAt.ButtonDropDown.Text = resources.GetString("UpdatedAt.ButtonDropDown.Text")
        Me.UpdatedAt.ButtonDropDown.Tooltip = resources.GetString("UpdatedAt.ButtonDropDown.Tooltip")
        Me.UpdatedAt.ButtonFreeText.DisplayPosition = CType(resources.GetObject("UpdatedAt.ButtonFreeText.DisplayPosition"), Integer)
        Me.UpdatedAt.ButtonFreeText.Image = CType(resources.GetObject("UpdatedAt.ButtonFreeText.Image"), System.Drawing.Image)
        Me.UpdatedAt.ButtonFreeText.Text = resources.GetString("UpdatedAt.ButtonFreeText.Text")
        Me.UpdatedAt.ButtonFreeText.Tooltip = resources.GetString("UpdatedAt.ButtonFreeText.Tooltip")
        resources.ApplyResources(Me.UpdatedAt, "UpdatedAt")
        Me.UpdatedAt.DataPropertyName = "UpdatedAt"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.UpdatedAt.DefaultCellStyle = DataGridViewCellStyle17
        Me.UpdatedAt.Format = DevComponents.Editors.eDateTimePickerFormat.Long
        Me.UpdatedAt.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.UpdatedAt.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdatedAt.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.UpdatedAt.MonthCalendar.Category = resources.GetString("UpdatedAt.MonthCalendar.Category")
        Me.UpdatedAt.MonthCalendar.CommandParameter = CType(resources.GetObject("UpdatedAt.MonthCalendar.CommandParameter"), Object)
        Me.UpdatedAt.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdatedAt.MonthCalendar.DayNames = CType(resources.GetObject("UpdatedAt.MonthCalendar.DayNames"), String())
        Me.UpdatedAt.MonthCalendar.Description = resources.GetString("UpdatedAt.MonthCalendar.Description")
        Me.UpdatedAt.MonthCalendar.DisplayMonth = New Date(2018, 10, 1, 0, 0, 0, 0)
        Me.UpdatedAt.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdatedAt.MonthCalendar.Tag = CType(resources.GetObject("UpdatedAt.MonthCalendar.Tag"), Object)
        Me.UpdatedAt.MonthCalendar.Text = resources.GetString("UpdatedAt.MonthCalendar.Text")
        Me.UpdatedAt.MonthCalendar.Tooltip = resources.GetString("UpdatedAt.MonthCalendar.Tooltip")
        Me.UpdatedAt.Name = "UpdatedAt"
        '
        'UpdatedBy
        '
        Me.UpdatedBy.DataPropertyName = "UpdatedBy"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.UpdatedBy.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.UpdatedBy, "UpdatedBy")
        Me.UpdatedBy.Name = "UpdatedBy"
        '
        'FrmGroupedProduct
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DgvMasterDesign)
        Me.Controls.Add(Me.PnlDetailDesign)
        Me.Name = "FrmGroupedProduct"
        Me.Controls.SetChildIndex(Me.PnlDetailDesign, 0)
        Me.Controls.SetChildIndex(Me.DgvMasterDesign, 0)
        Me.PnlDetailDesign.ResumeLayout(False)
        Me.GrpWork.ResumeLayout(False)
        Me.GrpWorkMaster.ResumeLayout(False)
        Me.GrpWorkMaster.PerformLayout()
        Me.TstWorkMaster.ResumeLayout(False)
        Me.TstWorkMaster.PerformLayout()
        CType(Me.DgvWorkMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpWorkDetails.ResumeLayout(False)
        Me.GrpWorkDetails.PerformLayout()
        CType(Me.NumWorkQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDetail.ResumeLayout(False)
        Me.GrpDetailMaster.ResumeLayout(False)
        Me.GrpDetailMaster.PerformLayout()
        Me.TstDetailMaster.ResumeLayout(False)
        Me.TstDetailMaster.PerformLayout()
        CType(Me.DgvDetailMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDetailDetails.ResumeLayout(False)
        Me.GrpDetailDetails.PerformLayout()
        Me.GrpBody.ResumeLayout(False)
        Me.GrpBodyMaster.ResumeLayout(False)
        Me.GrpBodyMaster.PerformLayout()
        Me.TstBodyMaster.ResumeLayout(False)
        Me.TstBodyMaster.PerformLayout()
        CType(Me.DgvBodyMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBodyDetails.ResumeLayout(False)
        Me.GrpBodyDetails.PerformLayout()
        CType(Me.NumBodyQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBodyEdgesNumberHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBodyEdgesNumberWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBodyHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBodyWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.DgvMasterDesign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
