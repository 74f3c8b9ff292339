<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGroupedProductPick
    Inherits Brirobex.View.FrmSimpleMasterDetail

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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGroupedProductPick))
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DgvMasterDesign = New System.Windows.Forms.DataGridView()
        Me.PnlDetailDesign = New System.Windows.Forms.Panel()
        Me.GrpBody = New System.Windows.Forms.GroupBox()
        Me.DgvBodyMaster = New System.Windows.Forms.DataGridView()
        Me.GrpHeader = New System.Windows.Forms.GroupBox()
        Me.LblHeaderDescriptionValue = New System.Windows.Forms.Label()
        Me.LblHeaderCodeValue = New System.Windows.Forms.Label()
        Me.LblHeaderDescription = New System.Windows.Forms.Label()
        Me.LblHeaderCode = New System.Windows.Forms.Label()
        Me.ID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Code = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Description = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ChildsCount = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.IsActive = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.CreatedAt = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.CreatedBy = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.UpdatedAt = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.UpdatedBy = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodyID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodySelection = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupedProductBodyProductType = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupedProductBodyQuantity = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.GroupedProductBodyWidth = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupedProductBodyHeight = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupedProductBodyEdgesWidthNumber = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupedProductBodyEdgesHeightNumber = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupedProductBodyNotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupedProductDetail = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        CType(Me.DgvMasterDesign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDetailDesign.SuspendLayout()
        Me.GrpBody.SuspendLayout()
        CType(Me.DgvBodyMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvMasterDesign
        '
        resources.ApplyResources(Me.DgvMasterDesign, "DgvMasterDesign")
        Me.DgvMasterDesign.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMasterDesign.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Code, Me.Description, Me.ChildsCount, Me.IsActive, Me.CreatedAt, Me.CreatedBy, Me.UpdatedAt, Me.UpdatedBy})
        Me.DgvMasterDesign.Name = "DgvMasterDesign"
        '
        'PnlDetailDesign
        '
        resources.ApplyResources(Me.PnlDetailDesign, "PnlDetailDesign")
        Me.PnlDetailDesign.Controls.Add(Me.GrpBody)
        Me.PnlDetailDesign.Controls.Add(Me.GrpHeader)
        Me.PnlDetailDesign.Name = "PnlDetailDesign"
        '
        'GrpBody
        '
        resources.ApplyResources(Me.GrpBody, "GrpBody")
        Me.GrpBody.Controls.Add(Me.DgvBodyMaster)
        Me.GrpBody.Name = "GrpBody"
        Me.GrpBody.TabStop = False
        '
        'DgvBodyMaster
        '
        resources.ApplyResources(Me.DgvBodyMaster, "DgvBodyMaster")
        Me.DgvBodyMaster.AllowUserToAddRows = False
        Me.DgvBodyMaster.AllowUserToDeleteRows = False
        Me.DgvBodyMaster.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgvBodyMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvBodyMaster.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GroupedProductBodyID, Me.GroupedProductBodySelection, Me.GroupedProductBodyProductType, Me.GroupedProductBodyQuantity, Me.GroupedProductBodyWidth, Me.GroupedProductBodyHeight, Me.GroupedProductBodyEdgesWidthNumber, Me.GroupedProductBodyEdgesHeightNumber, Me.GroupedProductBodyNotes, Me.GroupedProductDetail})
        Me.DgvBodyMaster.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DgvBodyMaster.MultiSelect = False
        Me.DgvBodyMaster.Name = "DgvBodyMaster"
        Me.DgvBodyMaster.RowHeadersVisible = False
        Me.DgvBodyMaster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'GrpHeader
        '
        resources.ApplyResources(Me.GrpHeader, "GrpHeader")
        Me.GrpHeader.Controls.Add(Me.LblHeaderDescriptionValue)
        Me.GrpHeader.Controls.Add(Me.LblHeaderCodeValue)
        Me.GrpHeader.Controls.Add(Me.LblHeaderDescription)
        Me.GrpHeader.Controls.Add(Me.LblHeaderCode)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.TabStop = False
        '
        'LblHeaderDescriptionValue
        '
        resources.ApplyResources(Me.LblHeaderDescriptionValue, "LblHeaderDescriptionValue")
        Me.LblHeaderDescriptionValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHeaderDescriptionValue.Name = "LblHeaderDescriptionValue"
        '
        'LblHeaderCodeValue
        '
        resources.ApplyResources(Me.LblHeaderCodeValue, "LblHeaderCodeValue")
        Me.LblHeaderCodeValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHeaderCodeValue.Name = "LblHeaderCodeValue"
        '
        'LblHeaderDescription
        '
        resources.ApplyResources(Me.LblHeaderDescription, "LblHeaderDescription")
        Me.LblHeaderDescription.Name = "LblHeaderDescription"
        '
        'LblHeaderCode
        '
        resources.ApplyResources(Me.LblHeaderCode, "LblHeaderCode")
        Me.LblHeaderCode.Name = "LblHeaderCode"
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        resources.ApplyResources(Me.ID, "ID")
        Me.ID.Name = "ID"
        '
        'Code
        '
        Me.Code.DataPropertyName = "Code"
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Code.DefaultCellStyle = DataGridViewCellStyle78
        resources.ApplyResources(Me.Code, "Code")
        Me.Code.Name = "Code"
        '
        'Description
        '
        Me.Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Description.DataPropertyName = "Description"
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Description.DefaultCellStyle = DataGridViewCellStyle79
        resources.ApplyResources(Me.Description, "Description")
        Me.Description.Name = "Description"
        '
        'ChildsCount
        '
        Me.ChildsCount.DataPropertyName = "ChildsCount"
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ChildsCount.DefaultCellStyle = DataGridViewCellStyle80
        resources.ApplyResources(Me.ChildsCount, "ChildsCount")
        Me.ChildsCount.Name = "ChildsCount"
        '
        'IsActive
        '
        Me.IsActive.Checked = True
        Me.IsActive.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.IsActive.CheckValue = "N"
        Me.IsActive.DataPropertyName = "IsActive"
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IsActive.DefaultCellStyle = DataGridViewCellStyle82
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
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CreatedAt.DefaultCellStyle = DataGridViewCellStyle83
        Me.CreatedAt.Format = DevComponents.Editors.eDateTimePickerFormat.[Long]
        Me.CreatedAt.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.CreatedAt.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CreatedAt.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.CreatedAt.MonthCalendar.Category = resources.GetString("CreatedAt.MonthCalendar.Category")
        Me.CreatedAt.MonthCalendar.CommandParameter = resources.GetObject("CreatedAt.MonthCalendar.CommandParameter")
        Me.CreatedAt.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CreatedAt.MonthCalendar.DayNames = CType(resources.GetObject("CreatedAt.MonthCalendar.DayNames"), String())
        Me.CreatedAt.MonthCalendar.Description = resources.GetString("CreatedAt.MonthCalendar.Description")
        Me.CreatedAt.MonthCalendar.DisplayMonth = New Date(2018, 10, 1, 0, 0, 0, 0)
        Me.CreatedAt.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CreatedAt.MonthCalendar.Tag = resources.GetObject("CreatedAt.MonthCalendar.Tag")
        Me.CreatedAt.MonthCalendar.Text = resources.GetString("CreatedAt.MonthCalendar.Text")
        Me.CreatedAt.MonthCalendar.Tooltip = resources.GetString("CreatedAt.MonthCalendar.Tooltip")
        Me.CreatedAt.Name = "CreatedAt"
        '
        'CreatedBy
        '
        Me.CreatedBy.DataPropertyName = "CreatedBy"
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CreatedBy.DefaultCellStyle = DataGridViewCellStyle84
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
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.UpdatedAt.DefaultCellStyle = DataGridViewCellStyle85
        Me.UpdatedAt.Format = DevComponents.Editors.eDateTimePickerFormat.[Long]
        Me.UpdatedAt.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.UpdatedAt.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdatedAt.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.UpdatedAt.MonthCalendar.Category = resources.GetString("UpdatedAt.MonthCalendar.Category")
        Me.UpdatedAt.MonthCalendar.CommandParameter = resources.GetObject("UpdatedAt.MonthCalendar.CommandParameter")
        Me.UpdatedAt.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdatedAt.MonthCalendar.DayNames = CType(resources.GetObject("UpdatedAt.MonthCalendar.DayNames"), String())
        Me.UpdatedAt.MonthCalendar.Description = resources.GetString("UpdatedAt.MonthCalendar.Description")
        Me.UpdatedAt.MonthCalendar.DisplayMonth = New Date(2018, 10, 1, 0, 0, 0, 0)
        Me.UpdatedAt.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdatedAt.MonthCalendar.Tag = resources.GetObject("UpdatedAt.MonthCalendar.Tag")
        Me.UpdatedAt.MonthCalendar.Text = resources.GetString("UpdatedAt.MonthCalendar.Text")
        Me.UpdatedAt.MonthCalendar.Tooltip = resources.GetString("UpdatedAt.MonthCalendar.Tooltip")
        Me.UpdatedAt.Name = "UpdatedAt"
        '
        'UpdatedBy
        '
        Me.UpdatedBy.DataPropertyName = "UpdatedBy"
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.UpdatedBy.DefaultCellStyle = DataGridViewCellStyle86
        resources.ApplyResources(Me.UpdatedBy, "UpdatedBy")
        Me.UpdatedBy.Name = "UpdatedBy"
        '
        'GroupedProductBodyID
        '
        Me.GroupedProductBodyID.DataPropertyName = "ID"
        resources.ApplyResources(Me.GroupedProductBodyID, "GroupedProductBodyID")
        Me.GroupedProductBodyID.Name = "GroupedProductBodyID"
        '
        'GroupedProductBodySelection
        '
        resources.ApplyResources(Me.GroupedProductBodySelection, "GroupedProductBodySelection")
        Me.GroupedProductBodySelection.Name = "GroupedProductBodySelection"
        '
        'GroupedProductBodyProductType
        '
        Me.GroupedProductBodyProductType.DataPropertyName = "ProductType"
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle88.ForeColor = System.Drawing.Color.Gray
        Me.GroupedProductBodyProductType.DefaultCellStyle = DataGridViewCellStyle88
        resources.ApplyResources(Me.GroupedProductBodyProductType, "GroupedProductBodyProductType")
        Me.GroupedProductBodyProductType.Name = "GroupedProductBodyProductType"
        Me.GroupedProductBodyProductType.ReadOnly = True
        '
        'GroupedProductBodyQuantity
        '
        Me.GroupedProductBodyQuantity.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.GroupedProductBodyQuantity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupedProductBodyQuantity.ButtonClear.DisplayPosition = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonClear.DisplayPosition"), Integer)
        Me.GroupedProductBodyQuantity.ButtonClear.Image = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonClear.Image"), System.Drawing.Image)
        Me.GroupedProductBodyQuantity.ButtonClear.Text = resources.GetString("GroupedProductBodyQuantity.ButtonClear.Text")
        Me.GroupedProductBodyQuantity.ButtonClear.Tooltip = resources.GetString("GroupedProductBodyQuantity.ButtonClear.Tooltip")
        Me.GroupedProductBodyQuantity.ButtonCustom.DisplayPosition = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonCustom.DisplayPosition"), Integer)
        Me.GroupedProductBodyQuantity.ButtonCustom.Image = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonCustom.Image"), System.Drawing.Image)
        Me.GroupedProductBodyQuantity.ButtonCustom.Text = resources.GetString("GroupedProductBodyQuantity.ButtonCustom.Text")
        Me.GroupedProductBodyQuantity.ButtonCustom.Tooltip = resources.GetString("GroupedProductBodyQuantity.ButtonCustom.Tooltip")
        Me.GroupedProductBodyQuantity.ButtonCustom2.DisplayPosition = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonCustom2.DisplayPosition"), Integer)
        Me.GroupedProductBodyQuantity.ButtonCustom2.Image = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonCustom2.Image"), System.Drawing.Image)
        Me.GroupedProductBodyQuantity.ButtonCustom2.Text = resources.GetString("GroupedProductBodyQuantity.ButtonCustom2.Text")
        Me.GroupedProductBodyQuantity.ButtonCustom2.Tooltip = resources.GetString("GroupedProductBodyQuantity.ButtonCustom2.Tooltip")
        Me.GroupedProductBodyQuantity.ButtonDropDown.DisplayPosition = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonDropDown.DisplayPosition"), Integer)
        Me.GroupedProductBodyQuantity.ButtonDropDown.Image = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonDropDown.Image"), System.Drawing.Image)
        Me.GroupedProductBodyQuantity.ButtonDropDown.Text = resources.GetString("GroupedProductBodyQuantity.ButtonDropDown.Text")
        Me.GroupedProductBodyQuantity.ButtonDropDown.Tooltip = resources.GetString("GroupedProductBodyQuantity.ButtonDropDown.Tooltip")
        Me.GroupedProductBodyQuantity.ButtonFreeText.DisplayPosition = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonFreeText.DisplayPosition"), Integer)
        Me.GroupedProductBodyQuantity.ButtonFreeText.Image = CType(resources.GetObject("GroupedProductBodyQuantity.ButtonFreeText.Image"), System.Drawing.Image)
        Me.GroupedProductBodyQuantity.ButtonFreeText.Text = resources.GetString("GroupedProductBodyQuantity.ButtonFreeText.Text")
        Me.GroupedProductBodyQuantity.ButtonFreeText.Tooltip = resources.GetString("GroupedProductBodyQuantity.ButtonFreeText.Tooltip")
        Me.GroupedProductBodyQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle89.ForeColor = System.Drawing.Color.Green
        Me.GroupedProductBodyQuantity.DefaultCellStyle = DataGridViewCellStyle89
        resources.ApplyResources(Me.GroupedProductBodyQuantity, "GroupedProductBodyQuantity")
        Me.GroupedProductBodyQuantity.Increment = 1.0R
        Me.GroupedProductBodyQuantity.MaxInputLength = 8
        Me.GroupedProductBodyQuantity.MaxValue = 999999.0R
        Me.GroupedProductBodyQuantity.MinValue = 0.01R
        Me.GroupedProductBodyQuantity.Name = "GroupedProductBodyQuantity"
        '
        'GroupedProductBodyWidth
        '
        Me.GroupedProductBodyWidth.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.GroupedProductBodyWidth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupedProductBodyWidth.ButtonClear.DisplayPosition = CType(resources.GetObject("GroupedProductBodyWidth.ButtonClear.DisplayPosition"), Integer)
        Me.GroupedProductBodyWidth.ButtonClear.Image = CType(resources.GetObject("GroupedProductBodyWidth.ButtonClear.Image"), System.Drawing.Image)
        Me.GroupedProductBodyWidth.ButtonClear.Text = resources.GetString("GroupedProductBodyWidth.ButtonClear.Text")
        Me.GroupedProductBodyWidth.ButtonClear.Tooltip = resources.GetString("GroupedProductBodyWidth.ButtonClear.Tooltip")
        Me.GroupedProductBodyWidth.ButtonCustom.DisplayPosition = CType(resources.GetObject("GroupedProductBodyWidth.ButtonCustom.DisplayPosition"), Integer)
        Me.GroupedProductBodyWidth.ButtonCustom.Image = CType(resources.GetObject("GroupedProductBodyWidth.ButtonCustom.Image"), System.Drawing.Image)
        Me.GroupedProductBodyWidth.ButtonCustom.Text = resources.GetString("GroupedProductBodyWidth.ButtonCustom.Text")
        Me.GroupedProductBodyWidth.ButtonCustom.Tooltip = resources.GetString("GroupedProductBodyWidth.ButtonCustom.Tooltip")
        Me.GroupedProductBodyWidth.ButtonCustom2.DisplayPosition = CType(resources.GetObject("GroupedProductBodyWidth.ButtonCustom2.DisplayPosition"), Integer)
        Me.GroupedProductBodyWidth.ButtonCustom2.Image = CType(resources.GetObject("GroupedProductBodyWidth.ButtonCustom2.Image"), System.Drawing.Image)
        Me.GroupedProductBodyWidth.ButtonCustom2.Text = resources.GetString("GroupedProductBodyWidth.ButtonCustom2.Text")
        Me.GroupedProductBodyWidth.ButtonCustom2.Tooltip = resources.GetString("GroupedProductBodyWidth.ButtonCustom2.Tooltip")
        Me.GroupedProductBodyWidth.ButtonDropDown.DisplayPosition = CType(resources.GetObject("GroupedProductBodyWidth.ButtonDropDown.DisplayPosition"), Integer)
        Me.GroupedProductBodyWidth.ButtonDropDown.Image = CType(resources.GetObject("GroupedProductBodyWidth.ButtonDropDown.Image"), System.Drawing.Image)
        Me.GroupedProductBodyWidth.ButtonDropDown.Text = resources.GetString("GroupedProductBodyWidth.ButtonDropDown.Text")
        Me.GroupedProductBodyWidth.ButtonDropDown.Tooltip = resources.GetString("GroupedProductBodyWidth.ButtonDropDown.Tooltip")
        Me.GroupedProductBodyWidth.ButtonFreeText.DisplayPosition = CType(resources.GetObject("GroupedProductBodyWidth.ButtonFreeText.DisplayPosition"), Integer)
        Me.GroupedProductBodyWidth.ButtonFreeText.Image = CType(resources.GetObject("GroupedProductBodyWidth.ButtonFreeText.Image"), System.Drawing.Image)
        Me.GroupedProductBodyWidth.ButtonFreeText.Text = resources.GetString("GroupedProductBodyWidth.ButtonFreeText.Text")
        Me.GroupedProductBodyWidth.ButtonFreeText.Tooltip = resources.GetString("GroupedProductBodyWidth.ButtonFreeText.Tooltip")
        Me.GroupedProductBodyWidth.DataPropertyName = "Width"
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle90.ForeColor = System.Drawing.Color.Green
        Me.GroupedProductBodyWidth.DefaultCellStyle = DataGridViewCellStyle90
        resources.ApplyResources(Me.GroupedProductBodyWidth, "GroupedProductBodyWidth")
        Me.GroupedProductBodyWidth.MaxInputLength = 4
        Me.GroupedProductBodyWidth.MaxValue = 9999
        Me.GroupedProductBodyWidth.MinValue = 0
        Me.GroupedProductBodyWidth.Name = "GroupedProductBodyWidth"
        Me.GroupedProductBodyWidth.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductBodyWidth.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupedProductBodyHeight
        '
        Me.GroupedProductBodyHeight.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.GroupedProductBodyHeight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupedProductBodyHeight.ButtonClear.DisplayPosition = CType(resources.GetObject("GroupedProductBodyHeight.ButtonClear.DisplayPosition"), Integer)
        Me.GroupedProductBodyHeight.ButtonClear.Image = CType(resources.GetObject("GroupedProductBodyHeight.ButtonClear.Image"), System.Drawing.Image)
        Me.GroupedProductBodyHeight.ButtonClear.Text = resources.GetString("GroupedProductBodyHeight.ButtonClear.Text")
        Me.GroupedProductBodyHeight.ButtonClear.Tooltip = resources.GetString("GroupedProductBodyHeight.ButtonClear.Tooltip")
        Me.GroupedProductBodyHeight.ButtonCustom.DisplayPosition = CType(resources.GetObject("GroupedProductBodyHeight.ButtonCustom.DisplayPosition"), Integer)
        Me.GroupedProductBodyHeight.ButtonCustom.Image = CType(resources.GetObject("GroupedProductBodyHeight.ButtonCustom.Image"), System.Drawing.Image)
        Me.GroupedProductBodyHeight.ButtonCustom.Text = resources.GetString("GroupedProductBodyHeight.ButtonCustom.Text")
        Me.GroupedProductBodyHeight.ButtonCustom.Tooltip = resources.GetString("GroupedProductBodyHeight.ButtonCustom.Tooltip")
        Me.GroupedProductBodyHeight.ButtonCustom2.DisplayPosition = CType(resources.GetObject("GroupedProductBodyHeight.ButtonCustom2.DisplayPosition"), Integer)
        Me.GroupedProductBodyHeight.ButtonCustom2.Image = CType(resources.GetObject("GroupedProductBodyHeight.ButtonCustom2.Image"), System.Drawing.Image)
        Me.GroupedProductBodyHeight.ButtonCustom2.Text = resources.GetString("GroupedProductBodyHeight.ButtonCustom2.Text")
        Me.GroupedProductBodyHeight.ButtonCustom2.Tooltip = resources.GetString("GroupedProductBodyHeight.ButtonCustom2.Tooltip")
        Me.GroupedProductBodyHeight.ButtonDropDown.DisplayPosition = CType(resources.GetObject("GroupedProductBodyHeight.ButtonDropDown.DisplayPosition"), Integer)
        Me.GroupedProductBodyHeight.ButtonDropDown.Image = CType(resources.GetObject("GroupedProductBodyHeight.ButtonDropDown.Image"), System.Drawing.Image)
        Me.GroupedProductBodyHeight.ButtonDropDown.Text = resources.GetString("GroupedProductBodyHeight.ButtonDropDown.Text")
        Me.GroupedProductBodyHeight.ButtonDropDown.Tooltip = resources.GetString("GroupedProductBodyHeight.ButtonDropDown.Tooltip")
        Me.GroupedProductBodyHeight.ButtonFreeText.DisplayPosition = CType(resources.GetObject("GroupedProductBodyHeight.ButtonFreeText.DisplayPosition"), Integer)
        Me.GroupedProductBodyHeight.ButtonFreeText.Image = CType(resources.GetObject("GroupedProductBodyHeight.ButtonFreeText.Image"), System.Drawing.Image)
        Me.GroupedProductBodyHeight.ButtonFreeText.Text = resources.GetString("GroupedProductBodyHeight.ButtonFreeText.Text")
        Me.GroupedProductBodyHeight.ButtonFreeText.Tooltip = resources.GetString("GroupedProductBodyHeight.ButtonFreeText.Tooltip")
        Me.GroupedProductBodyHeight.DataPropertyName = "Height"
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle91.ForeColor = System.Drawing.Color.Green
        Me.GroupedProductBodyHeight.DefaultCellStyle = DataGridViewCellStyle91
        resources.ApplyResources(Me.GroupedProductBodyHeight, "GroupedProductBodyHeight")
        Me.GroupedProductBodyHeight.MaxInputLength = 4
        Me.GroupedProductBodyHeight.MaxValue = 9999
        Me.GroupedProductBodyHeight.MinValue = 0
        Me.GroupedProductBodyHeight.Name = "GroupedProductBodyHeight"
        Me.GroupedProductBodyHeight.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductBodyHeight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupedProductBodyEdgesWidthNumber
        '
        Me.GroupedProductBodyEdgesWidthNumber.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.GroupedProductBodyEdgesWidthNumber.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupedProductBodyEdgesWidthNumber.ButtonClear.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonClear.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonClear.Image = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonClear.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonClear.Text = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonClear.Text")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonClear.Tooltip = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonClear.Tooltip")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonCustom.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom.Image = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonCustom.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom.Text = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonCustom.Text")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom.Tooltip = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonCustom.Tooltip")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom2.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonCustom2.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom2.Image = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonCustom2.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom2.Text = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonCustom2.Text")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonCustom2.Tooltip = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonCustom2.Tooltip")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonDropDown.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonDropDown.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonDropDown.Image = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonDropDown.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonDropDown.Text = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonDropDown.Text")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonDropDown.Tooltip = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonDropDown.Tooltip")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonFreeText.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonFreeText.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonFreeText.Image = CType(resources.GetObject("GroupedProductBodyEdgesWidthNumber.ButtonFreeText.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesWidthNumber.ButtonFreeText.Text = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonFreeText.Text")
        Me.GroupedProductBodyEdgesWidthNumber.ButtonFreeText.Tooltip = resources.GetString("GroupedProductBodyEdgesWidthNumber.ButtonFreeText.Tooltip")
        Me.GroupedProductBodyEdgesWidthNumber.DataPropertyName = "EdgesWidthNumber"
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle94.ForeColor = System.Drawing.Color.Green
        Me.GroupedProductBodyEdgesWidthNumber.DefaultCellStyle = DataGridViewCellStyle94
        resources.ApplyResources(Me.GroupedProductBodyEdgesWidthNumber, "GroupedProductBodyEdgesWidthNumber")
        Me.GroupedProductBodyEdgesWidthNumber.MaxInputLength = 1
        Me.GroupedProductBodyEdgesWidthNumber.MaxValue = 2
        Me.GroupedProductBodyEdgesWidthNumber.MinValue = 0
        Me.GroupedProductBodyEdgesWidthNumber.Name = "GroupedProductBodyEdgesWidthNumber"
        Me.GroupedProductBodyEdgesWidthNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductBodyEdgesWidthNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupedProductBodyEdgesHeightNumber
        '
        Me.GroupedProductBodyEdgesHeightNumber.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.GroupedProductBodyEdgesHeightNumber.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupedProductBodyEdgesHeightNumber.ButtonClear.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonClear.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonClear.Image = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonClear.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonClear.Text = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonClear.Text")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonClear.Tooltip = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonClear.Tooltip")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonCustom.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom.Image = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonCustom.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom.Text = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonCustom.Text")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom.Tooltip = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonCustom.Tooltip")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom2.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonCustom2.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom2.Image = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonCustom2.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom2.Text = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonCustom2.Text")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonCustom2.Tooltip = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonCustom2.Tooltip")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonDropDown.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonDropDown.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonDropDown.Image = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonDropDown.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonDropDown.Text = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonDropDown.Text")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonDropDown.Tooltip = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonDropDown.Tooltip")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonFreeText.DisplayPosition = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonFreeText.DisplayPosition"), Integer)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonFreeText.Image = CType(resources.GetObject("GroupedProductBodyEdgesHeightNumber.ButtonFreeText.Image"), System.Drawing.Image)
        Me.GroupedProductBodyEdgesHeightNumber.ButtonFreeText.Text = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonFreeText.Text")
        Me.GroupedProductBodyEdgesHeightNumber.ButtonFreeText.Tooltip = resources.GetString("GroupedProductBodyEdgesHeightNumber.ButtonFreeText.Tooltip")
        Me.GroupedProductBodyEdgesHeightNumber.DataPropertyName = "EdgesHeightNumber"
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle96.ForeColor = System.Drawing.Color.Green
        Me.GroupedProductBodyEdgesHeightNumber.DefaultCellStyle = DataGridViewCellStyle96
        resources.ApplyResources(Me.GroupedProductBodyEdgesHeightNumber, "GroupedProductBodyEdgesHeightNumber")
        Me.GroupedProductBodyEdgesHeightNumber.MaxInputLength = 1
        Me.GroupedProductBodyEdgesHeightNumber.MaxValue = 2
        Me.GroupedProductBodyEdgesHeightNumber.MinValue = 0
        Me.GroupedProductBodyEdgesHeightNumber.Name = "GroupedProductBodyEdgesHeightNumber"
        Me.GroupedProductBodyEdgesHeightNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupedProductBodyEdgesHeightNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupedProductBodyNotes
        '
        Me.GroupedProductBodyNotes.DataPropertyName = "Notes"
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle97.ForeColor = System.Drawing.Color.Green
        Me.GroupedProductBodyNotes.DefaultCellStyle = DataGridViewCellStyle97
        resources.ApplyResources(Me.GroupedProductBodyNotes, "GroupedProductBodyNotes")
        Me.GroupedProductBodyNotes.MaxInputLength = 150
        Me.GroupedProductBodyNotes.Name = "GroupedProductBodyNotes"
        '
        'GroupedProductDetail
        '
        Me.GroupedProductDetail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle98.Font = New System.Drawing.Font("Consolas", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.Color.Purple
        Me.GroupedProductDetail.DefaultCellStyle = DataGridViewCellStyle98
        resources.ApplyResources(Me.GroupedProductDetail, "GroupedProductDetail")
        Me.GroupedProductDetail.Name = "GroupedProductDetail"
        Me.GroupedProductDetail.ReadOnly = True
        '
        'FrmGroupedProductPick
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnlDetailDesign)
        Me.Controls.Add(Me.DgvMasterDesign)
        Me.Name = "FrmGroupedProductPick"
        Me.Controls.SetChildIndex(Me.DgvMasterDesign, 0)
        Me.Controls.SetChildIndex(Me.PnlDetailDesign, 0)
        CType(Me.DgvMasterDesign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDetailDesign.ResumeLayout(False)
        Me.GrpBody.ResumeLayout(False)
        CType(Me.DgvBodyMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgvMasterDesign As System.Windows.Forms.DataGridView
    Friend WithEvents PnlDetailDesign As System.Windows.Forms.Panel
    Friend WithEvents GrpBody As System.Windows.Forms.GroupBox
    Friend WithEvents GrpHeader As System.Windows.Forms.GroupBox
    Friend WithEvents LblHeaderDescription As System.Windows.Forms.Label
    Friend WithEvents LblHeaderCode As System.Windows.Forms.Label
    Friend WithEvents LblHeaderDescriptionValue As System.Windows.Forms.Label
    Friend WithEvents LblHeaderCodeValue As System.Windows.Forms.Label
    Friend WithEvents DgvBodyMaster As System.Windows.Forms.DataGridView
    Friend WithEvents ID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Code As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Description As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ChildsCount As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents IsActive As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents CreatedAt As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents CreatedBy As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents UpdatedAt As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents UpdatedBy As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodyID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodySelection As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupedProductBodyProductType As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodyQuantity As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents GroupedProductBodyWidth As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents GroupedProductBodyHeight As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents GroupedProductBodyEdgesWidthNumber As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents GroupedProductBodyEdgesHeightNumber As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents GroupedProductBodyNotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupedProductDetail As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn

End Class
