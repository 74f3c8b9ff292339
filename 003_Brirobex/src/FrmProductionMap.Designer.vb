<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProductionMap
    Inherits System.Windows.Forms.Form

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
        Me.GrpFilter = New System.Windows.Forms.GroupBox()
        Me.GrpClient = New System.Windows.Forms.GroupBox()
        Me.TxtClientCode = New System.Windows.Forms.TextBox()
        Me.TxtClientName = New System.Windows.Forms.TextBox()
        Me.GrpDocumentDeliveryDate = New System.Windows.Forms.GroupBox()
        Me.DtpDocumentDeliveryDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.DtpDocumentDeliveryDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.GrpDocument = New System.Windows.Forms.GroupBox()
        Me.TxtDocumentCode = New System.Windows.Forms.TextBox()
        Me.GrpProduct = New System.Windows.Forms.GroupBox()
        Me.TxtProductCode = New System.Windows.Forms.TextBox()
        Me.TxtProductExternalCode = New System.Windows.Forms.TextBox()
        Me.TxtProductGroupedExternalCode = New System.Windows.Forms.TextBox()
        Me.TxtProductWorkCode = New System.Windows.Forms.TextBox()
        Me.GrpDocumentStatus = New System.Windows.Forms.GroupBox()
        Me.RadDocumentStatusReady = New System.Windows.Forms.RadioButton()
        Me.RadDocumentStatusExecuting = New System.Windows.Forms.RadioButton()
        Me.RadDocumentStatusScheduled = New System.Windows.Forms.RadioButton()
        Me.RadDocumentStatusAll = New System.Windows.Forms.RadioButton()
        Me.GrpProductType = New System.Windows.Forms.GroupBox()
        Me.ChkProductTypeVT = New System.Windows.Forms.CheckBox()
        Me.ChkProductTypeVD = New System.Windows.Forms.CheckBox()
        Me.ChkProductTypeVS = New System.Windows.Forms.CheckBox()
        Me.ChkProductTypePC = New System.Windows.Forms.CheckBox()
        Me.ChkProductTypeAll = New System.Windows.Forms.CheckBox()
        Me.PicClient = New System.Windows.Forms.PictureBox()
        Me.PicDocument = New System.Windows.Forms.PictureBox()
        Me.PicDocumentDeliveryDate = New System.Windows.Forms.PictureBox()
        Me.PicProduct = New System.Windows.Forms.PictureBox()
        Me.PicProductType = New System.Windows.Forms.PictureBox()
        Me.PicDocumentStatus = New System.Windows.Forms.PictureBox()
        Me.PicDocumentStatusScheduled = New System.Windows.Forms.PictureBox()
        Me.PicDocumentStatusExecuting = New System.Windows.Forms.PictureBox()
        Me.PicDocumentStatusReady = New System.Windows.Forms.PictureBox()
        Me.PicDocumentStatusAll = New System.Windows.Forms.PictureBox()
        Me.PicProductTypeAll = New System.Windows.Forms.PictureBox()
        Me.PicProductTypeVD = New System.Windows.Forms.PictureBox()
        Me.PicProductTypeVT = New System.Windows.Forms.PictureBox()
        Me.PicProductTypePC = New System.Windows.Forms.PictureBox()
        Me.PicProductTypeVS = New System.Windows.Forms.PictureBox()
        Me.PicDocumentDeliveryDateBegin = New System.Windows.Forms.PictureBox()
        Me.PicDocumentDeliveryDateEnd = New System.Windows.Forms.PictureBox()
        Me.LblDocumentDeliveryDate = New System.Windows.Forms.Label()
        Me.PicProductExternalCode = New System.Windows.Forms.PictureBox()
        Me.PicProductGroupedExternalCode = New System.Windows.Forms.PictureBox()
        Me.PicProductWorkCode = New System.Windows.Forms.PictureBox()
        Me.PicProductCode = New System.Windows.Forms.PictureBox()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.GrpFilterResult = New System.Windows.Forms.GroupBox()
        Me.LblFilterResult = New System.Windows.Forms.Label()
        Me.PicFilterResult = New System.Windows.Forms.PictureBox()
        Me.LblDocument = New System.Windows.Forms.Label()
        Me.GrpFilter.SuspendLayout()
        Me.GrpClient.SuspendLayout()
        Me.GrpDocumentDeliveryDate.SuspendLayout()
        Me.GrpDocument.SuspendLayout()
        Me.GrpProduct.SuspendLayout()
        Me.GrpDocumentStatus.SuspendLayout()
        Me.GrpProductType.SuspendLayout()
        CType(Me.PicClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentDeliveryDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentStatusScheduled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentStatusExecuting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentStatusReady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentStatusAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductTypeAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductTypeVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductTypeVT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductTypePC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductTypeVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentDeliveryDateBegin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDocumentDeliveryDateEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductExternalCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductGroupedExternalCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductWorkCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProductCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilterResult.SuspendLayout()
        CType(Me.PicFilterResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.BtnPrint)
        Me.GrpFilter.Controls.Add(Me.GrpClient)
        Me.GrpFilter.Controls.Add(Me.GrpDocumentDeliveryDate)
        Me.GrpFilter.Controls.Add(Me.GrpDocument)
        Me.GrpFilter.Controls.Add(Me.GrpProduct)
        Me.GrpFilter.Controls.Add(Me.GrpDocumentStatus)
        Me.GrpFilter.Controls.Add(Me.GrpProductType)
        Me.GrpFilter.Location = New System.Drawing.Point(12, 12)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(920, 221)
        Me.GrpFilter.TabIndex = 0
        Me.GrpFilter.TabStop = False
        '
        'GrpClient
        '
        Me.GrpClient.Controls.Add(Me.PicClient)
        Me.GrpClient.Controls.Add(Me.TxtClientCode)
        Me.GrpClient.Controls.Add(Me.TxtClientName)
        Me.GrpClient.Location = New System.Drawing.Point(475, 19)
        Me.GrpClient.Name = "GrpClient"
        Me.GrpClient.Size = New System.Drawing.Size(439, 60)
        Me.GrpClient.TabIndex = 16
        Me.GrpClient.TabStop = False
        '
        'TxtClientCode
        '
        Me.TxtClientCode.Location = New System.Drawing.Point(44, 19)
        Me.TxtClientCode.Name = "TxtClientCode"
        Me.TxtClientCode.Size = New System.Drawing.Size(75, 20)
        Me.TxtClientCode.TabIndex = 7
        '
        'TxtClientName
        '
        Me.TxtClientName.Location = New System.Drawing.Point(125, 19)
        Me.TxtClientName.Name = "TxtClientName"
        Me.TxtClientName.Size = New System.Drawing.Size(307, 20)
        Me.TxtClientName.TabIndex = 9
        '
        'GrpDocumentDeliveryDate
        '
        Me.GrpDocumentDeliveryDate.Controls.Add(Me.LblDocumentDeliveryDate)
        Me.GrpDocumentDeliveryDate.Controls.Add(Me.PicDocumentDeliveryDateEnd)
        Me.GrpDocumentDeliveryDate.Controls.Add(Me.PicDocumentDeliveryDateBegin)
        Me.GrpDocumentDeliveryDate.Controls.Add(Me.PicDocumentDeliveryDate)
        Me.GrpDocumentDeliveryDate.Controls.Add(Me.DtpDocumentDeliveryDateBegin)
        Me.GrpDocumentDeliveryDate.Controls.Add(Me.DtpDocumentDeliveryDateEnd)
        Me.GrpDocumentDeliveryDate.Location = New System.Drawing.Point(221, 19)
        Me.GrpDocumentDeliveryDate.Name = "GrpDocumentDeliveryDate"
        Me.GrpDocumentDeliveryDate.Size = New System.Drawing.Size(248, 60)
        Me.GrpDocumentDeliveryDate.TabIndex = 15
        Me.GrpDocumentDeliveryDate.TabStop = False
        '
        'DtpDocumentDeliveryDateBegin
        '
        Me.DtpDocumentDeliveryDateBegin.CustomFormat = "yyyy-MM-dd"
        Me.DtpDocumentDeliveryDateBegin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDocumentDeliveryDateBegin.Location = New System.Drawing.Point(44, 19)
        Me.DtpDocumentDeliveryDateBegin.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.DtpDocumentDeliveryDateBegin.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DtpDocumentDeliveryDateBegin.Name = "DtpDocumentDeliveryDateBegin"
        Me.DtpDocumentDeliveryDateBegin.Size = New System.Drawing.Size(95, 20)
        Me.DtpDocumentDeliveryDateBegin.TabIndex = 3
        '
        'DtpDocumentDeliveryDateEnd
        '
        Me.DtpDocumentDeliveryDateEnd.CustomFormat = "yyyy-MM-dd"
        Me.DtpDocumentDeliveryDateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDocumentDeliveryDateEnd.Location = New System.Drawing.Point(145, 19)
        Me.DtpDocumentDeliveryDateEnd.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.DtpDocumentDeliveryDateEnd.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DtpDocumentDeliveryDateEnd.Name = "DtpDocumentDeliveryDateEnd"
        Me.DtpDocumentDeliveryDateEnd.Size = New System.Drawing.Size(95, 20)
        Me.DtpDocumentDeliveryDateEnd.TabIndex = 4
        '
        'GrpDocument
        '
        Me.GrpDocument.Controls.Add(Me.LblDocument)
        Me.GrpDocument.Controls.Add(Me.PicDocument)
        Me.GrpDocument.Controls.Add(Me.TxtDocumentCode)
        Me.GrpDocument.Location = New System.Drawing.Point(6, 19)
        Me.GrpDocument.Name = "GrpDocument"
        Me.GrpDocument.Size = New System.Drawing.Size(209, 60)
        Me.GrpDocument.TabIndex = 14
        Me.GrpDocument.TabStop = False
        '
        'TxtDocumentCode
        '
        Me.TxtDocumentCode.Location = New System.Drawing.Point(44, 19)
        Me.TxtDocumentCode.Name = "TxtDocumentCode"
        Me.TxtDocumentCode.Size = New System.Drawing.Size(159, 20)
        Me.TxtDocumentCode.TabIndex = 0
        '
        'GrpProduct
        '
        Me.GrpProduct.Controls.Add(Me.PicProductCode)
        Me.GrpProduct.Controls.Add(Me.PicProductWorkCode)
        Me.GrpProduct.Controls.Add(Me.TxtProductCode)
        Me.GrpProduct.Controls.Add(Me.PicProductGroupedExternalCode)
        Me.GrpProduct.Controls.Add(Me.PicProductExternalCode)
        Me.GrpProduct.Controls.Add(Me.PicProduct)
        Me.GrpProduct.Controls.Add(Me.TxtProductExternalCode)
        Me.GrpProduct.Controls.Add(Me.TxtProductGroupedExternalCode)
        Me.GrpProduct.Controls.Add(Me.TxtProductWorkCode)
        Me.GrpProduct.Location = New System.Drawing.Point(6, 85)
        Me.GrpProduct.Name = "GrpProduct"
        Me.GrpProduct.Size = New System.Drawing.Size(463, 91)
        Me.GrpProduct.TabIndex = 13
        Me.GrpProduct.TabStop = False
        '
        'TxtProductCode
        '
        Me.TxtProductCode.Location = New System.Drawing.Point(44, 19)
        Me.TxtProductCode.Name = "TxtProductCode"
        Me.TxtProductCode.Size = New System.Drawing.Size(159, 20)
        Me.TxtProductCode.TabIndex = 4
        '
        'TxtProductExternalCode
        '
        Me.TxtProductExternalCode.Location = New System.Drawing.Point(268, 19)
        Me.TxtProductExternalCode.Name = "TxtProductExternalCode"
        Me.TxtProductExternalCode.Size = New System.Drawing.Size(159, 20)
        Me.TxtProductExternalCode.TabIndex = 3
        '
        'TxtProductGroupedExternalCode
        '
        Me.TxtProductGroupedExternalCode.Location = New System.Drawing.Point(268, 53)
        Me.TxtProductGroupedExternalCode.Name = "TxtProductGroupedExternalCode"
        Me.TxtProductGroupedExternalCode.Size = New System.Drawing.Size(159, 20)
        Me.TxtProductGroupedExternalCode.TabIndex = 2
        '
        'TxtProductWorkCode
        '
        Me.TxtProductWorkCode.Location = New System.Drawing.Point(44, 53)
        Me.TxtProductWorkCode.Name = "TxtProductWorkCode"
        Me.TxtProductWorkCode.Size = New System.Drawing.Size(159, 20)
        Me.TxtProductWorkCode.TabIndex = 1
        '
        'GrpDocumentStatus
        '
        Me.GrpDocumentStatus.Controls.Add(Me.PicDocumentStatusAll)
        Me.GrpDocumentStatus.Controls.Add(Me.PicDocumentStatusReady)
        Me.GrpDocumentStatus.Controls.Add(Me.PicDocumentStatusExecuting)
        Me.GrpDocumentStatus.Controls.Add(Me.PicDocumentStatusScheduled)
        Me.GrpDocumentStatus.Controls.Add(Me.PicDocumentStatus)
        Me.GrpDocumentStatus.Controls.Add(Me.RadDocumentStatusReady)
        Me.GrpDocumentStatus.Controls.Add(Me.RadDocumentStatusExecuting)
        Me.GrpDocumentStatus.Controls.Add(Me.RadDocumentStatusScheduled)
        Me.GrpDocumentStatus.Controls.Add(Me.RadDocumentStatusAll)
        Me.GrpDocumentStatus.Location = New System.Drawing.Point(475, 151)
        Me.GrpDocumentStatus.Name = "GrpDocumentStatus"
        Me.GrpDocumentStatus.Size = New System.Drawing.Size(439, 60)
        Me.GrpDocumentStatus.TabIndex = 12
        Me.GrpDocumentStatus.TabStop = False
        '
        'RadDocumentStatusReady
        '
        Me.RadDocumentStatusReady.AutoSize = True
        Me.RadDocumentStatusReady.Location = New System.Drawing.Point(389, 19)
        Me.RadDocumentStatusReady.Name = "RadDocumentStatusReady"
        Me.RadDocumentStatusReady.Size = New System.Drawing.Size(14, 13)
        Me.RadDocumentStatusReady.TabIndex = 3
        Me.RadDocumentStatusReady.TabStop = True
        Me.RadDocumentStatusReady.UseVisualStyleBackColor = True
        '
        'RadDocumentStatusExecuting
        '
        Me.RadDocumentStatusExecuting.AutoSize = True
        Me.RadDocumentStatusExecuting.Location = New System.Drawing.Point(311, 19)
        Me.RadDocumentStatusExecuting.Name = "RadDocumentStatusExecuting"
        Me.RadDocumentStatusExecuting.Size = New System.Drawing.Size(14, 13)
        Me.RadDocumentStatusExecuting.TabIndex = 2
        Me.RadDocumentStatusExecuting.TabStop = True
        Me.RadDocumentStatusExecuting.UseVisualStyleBackColor = True
        '
        'RadDocumentStatusScheduled
        '
        Me.RadDocumentStatusScheduled.AutoSize = True
        Me.RadDocumentStatusScheduled.Location = New System.Drawing.Point(234, 19)
        Me.RadDocumentStatusScheduled.Name = "RadDocumentStatusScheduled"
        Me.RadDocumentStatusScheduled.Size = New System.Drawing.Size(14, 13)
        Me.RadDocumentStatusScheduled.TabIndex = 1
        Me.RadDocumentStatusScheduled.TabStop = True
        Me.RadDocumentStatusScheduled.UseVisualStyleBackColor = True
        '
        'RadDocumentStatusAll
        '
        Me.RadDocumentStatusAll.AutoSize = True
        Me.RadDocumentStatusAll.Location = New System.Drawing.Point(54, 19)
        Me.RadDocumentStatusAll.Name = "RadDocumentStatusAll"
        Me.RadDocumentStatusAll.Size = New System.Drawing.Size(14, 13)
        Me.RadDocumentStatusAll.TabIndex = 0
        Me.RadDocumentStatusAll.TabStop = True
        Me.RadDocumentStatusAll.UseVisualStyleBackColor = True
        '
        'GrpProductType
        '
        Me.GrpProductType.Controls.Add(Me.PicProductTypeVS)
        Me.GrpProductType.Controls.Add(Me.PicProductTypePC)
        Me.GrpProductType.Controls.Add(Me.PicProductTypeVT)
        Me.GrpProductType.Controls.Add(Me.PicProductTypeVD)
        Me.GrpProductType.Controls.Add(Me.PicProductTypeAll)
        Me.GrpProductType.Controls.Add(Me.PicProductType)
        Me.GrpProductType.Controls.Add(Me.ChkProductTypeVT)
        Me.GrpProductType.Controls.Add(Me.ChkProductTypeVD)
        Me.GrpProductType.Controls.Add(Me.ChkProductTypeVS)
        Me.GrpProductType.Controls.Add(Me.ChkProductTypePC)
        Me.GrpProductType.Controls.Add(Me.ChkProductTypeAll)
        Me.GrpProductType.Location = New System.Drawing.Point(475, 85)
        Me.GrpProductType.Name = "GrpProductType"
        Me.GrpProductType.Size = New System.Drawing.Size(439, 60)
        Me.GrpProductType.TabIndex = 11
        Me.GrpProductType.TabStop = False
        '
        'ChkProductTypeVT
        '
        Me.ChkProductTypeVT.AutoSize = True
        Me.ChkProductTypeVT.Location = New System.Drawing.Point(387, 19)
        Me.ChkProductTypeVT.Name = "ChkProductTypeVT"
        Me.ChkProductTypeVT.Size = New System.Drawing.Size(15, 14)
        Me.ChkProductTypeVT.TabIndex = 4
        Me.ChkProductTypeVT.UseVisualStyleBackColor = True
        '
        'ChkProductTypeVD
        '
        Me.ChkProductTypeVD.AutoSize = True
        Me.ChkProductTypeVD.Location = New System.Drawing.Point(310, 19)
        Me.ChkProductTypeVD.Name = "ChkProductTypeVD"
        Me.ChkProductTypeVD.Size = New System.Drawing.Size(15, 14)
        Me.ChkProductTypeVD.TabIndex = 3
        Me.ChkProductTypeVD.UseVisualStyleBackColor = True
        '
        'ChkProductTypeVS
        '
        Me.ChkProductTypeVS.AutoSize = True
        Me.ChkProductTypeVS.Location = New System.Drawing.Point(233, 19)
        Me.ChkProductTypeVS.Name = "ChkProductTypeVS"
        Me.ChkProductTypeVS.Size = New System.Drawing.Size(15, 14)
        Me.ChkProductTypeVS.TabIndex = 2
        Me.ChkProductTypeVS.UseVisualStyleBackColor = True
        '
        'ChkProductTypePC
        '
        Me.ChkProductTypePC.AutoSize = True
        Me.ChkProductTypePC.Location = New System.Drawing.Point(156, 19)
        Me.ChkProductTypePC.Name = "ChkProductTypePC"
        Me.ChkProductTypePC.Size = New System.Drawing.Size(15, 14)
        Me.ChkProductTypePC.TabIndex = 1
        Me.ChkProductTypePC.UseVisualStyleBackColor = True
        '
        'ChkProductTypeAll
        '
        Me.ChkProductTypeAll.AutoSize = True
        Me.ChkProductTypeAll.Location = New System.Drawing.Point(53, 19)
        Me.ChkProductTypeAll.Name = "ChkProductTypeAll"
        Me.ChkProductTypeAll.Size = New System.Drawing.Size(15, 14)
        Me.ChkProductTypeAll.TabIndex = 0
        Me.ChkProductTypeAll.UseVisualStyleBackColor = True
        '
        'PicClient
        '
        Me.PicClient.Image = Global.Brirobex.My.Resources.Resources.Clientes11
        Me.PicClient.Location = New System.Drawing.Point(6, 14)
        Me.PicClient.Name = "PicClient"
        Me.PicClient.Size = New System.Drawing.Size(32, 32)
        Me.PicClient.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicClient.TabIndex = 10
        Me.PicClient.TabStop = False
        '
        'PicDocument
        '
        Me.PicDocument.Image = Global.Brirobex.My.Resources.Resources.document
        Me.PicDocument.Location = New System.Drawing.Point(6, 14)
        Me.PicDocument.Name = "PicDocument"
        Me.PicDocument.Size = New System.Drawing.Size(32, 32)
        Me.PicDocument.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocument.TabIndex = 11
        Me.PicDocument.TabStop = False
        '
        'PicDocumentDeliveryDate
        '
        Me.PicDocumentDeliveryDate.Image = Global.Brirobex.My.Resources.Resources.clock
        Me.PicDocumentDeliveryDate.Location = New System.Drawing.Point(6, 14)
        Me.PicDocumentDeliveryDate.Name = "PicDocumentDeliveryDate"
        Me.PicDocumentDeliveryDate.Size = New System.Drawing.Size(32, 32)
        Me.PicDocumentDeliveryDate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentDeliveryDate.TabIndex = 11
        Me.PicDocumentDeliveryDate.TabStop = False
        '
        'PicProduct
        '
        Me.PicProduct.Image = Global.Brirobex.My.Resources.Resources.benchmarking_icon
        Me.PicProduct.Location = New System.Drawing.Point(6, 14)
        Me.PicProduct.Name = "PicProduct"
        Me.PicProduct.Size = New System.Drawing.Size(32, 32)
        Me.PicProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProduct.TabIndex = 11
        Me.PicProduct.TabStop = False
        '
        'PicProductType
        '
        Me.PicProductType.Image = Global.Brirobex.My.Resources.Resources.objects_icon
        Me.PicProductType.Location = New System.Drawing.Point(6, 14)
        Me.PicProductType.Name = "PicProductType"
        Me.PicProductType.Size = New System.Drawing.Size(32, 32)
        Me.PicProductType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductType.TabIndex = 12
        Me.PicProductType.TabStop = False
        '
        'PicDocumentStatus
        '
        Me.PicDocumentStatus.Image = Global.Brirobex.My.Resources.Resources.today
        Me.PicDocumentStatus.Location = New System.Drawing.Point(6, 14)
        Me.PicDocumentStatus.Name = "PicDocumentStatus"
        Me.PicDocumentStatus.Size = New System.Drawing.Size(32, 32)
        Me.PicDocumentStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentStatus.TabIndex = 13
        Me.PicDocumentStatus.TabStop = False
        '
        'PicDocumentStatusScheduled
        '
        Me.PicDocumentStatusScheduled.Image = Global.Brirobex.My.Resources.Resources.vermelho
        Me.PicDocumentStatusScheduled.Location = New System.Drawing.Point(254, 14)
        Me.PicDocumentStatusScheduled.Name = "PicDocumentStatusScheduled"
        Me.PicDocumentStatusScheduled.Size = New System.Drawing.Size(24, 24)
        Me.PicDocumentStatusScheduled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentStatusScheduled.TabIndex = 14
        Me.PicDocumentStatusScheduled.TabStop = False
        '
        'PicDocumentStatusExecuting
        '
        Me.PicDocumentStatusExecuting.Image = Global.Brirobex.My.Resources.Resources.amarelo
        Me.PicDocumentStatusExecuting.Location = New System.Drawing.Point(331, 14)
        Me.PicDocumentStatusExecuting.Name = "PicDocumentStatusExecuting"
        Me.PicDocumentStatusExecuting.Size = New System.Drawing.Size(24, 24)
        Me.PicDocumentStatusExecuting.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentStatusExecuting.TabIndex = 15
        Me.PicDocumentStatusExecuting.TabStop = False
        '
        'PicDocumentStatusReady
        '
        Me.PicDocumentStatusReady.Image = Global.Brirobex.My.Resources.Resources.verde
        Me.PicDocumentStatusReady.Location = New System.Drawing.Point(409, 14)
        Me.PicDocumentStatusReady.Name = "PicDocumentStatusReady"
        Me.PicDocumentStatusReady.Size = New System.Drawing.Size(24, 24)
        Me.PicDocumentStatusReady.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentStatusReady.TabIndex = 16
        Me.PicDocumentStatusReady.TabStop = False
        '
        'PicDocumentStatusAll
        '
        Me.PicDocumentStatusAll.Image = Global.Brirobex.My.Resources.Resources.cinzento
        Me.PicDocumentStatusAll.Location = New System.Drawing.Point(74, 14)
        Me.PicDocumentStatusAll.Name = "PicDocumentStatusAll"
        Me.PicDocumentStatusAll.Size = New System.Drawing.Size(24, 24)
        Me.PicDocumentStatusAll.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentStatusAll.TabIndex = 17
        Me.PicDocumentStatusAll.TabStop = False
        '
        'PicProductTypeAll
        '
        Me.PicProductTypeAll.Image = Global.Brirobex.My.Resources.Resources.cinzento
        Me.PicProductTypeAll.Location = New System.Drawing.Point(74, 14)
        Me.PicProductTypeAll.Name = "PicProductTypeAll"
        Me.PicProductTypeAll.Size = New System.Drawing.Size(24, 24)
        Me.PicProductTypeAll.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductTypeAll.TabIndex = 18
        Me.PicProductTypeAll.TabStop = False
        '
        'PicProductTypeVD
        '
        Me.PicProductTypeVD.Image = Global.Brirobex.My.Resources.Resources.VDuplo1
        Me.PicProductTypeVD.Location = New System.Drawing.Point(331, 14)
        Me.PicProductTypeVD.Name = "PicProductTypeVD"
        Me.PicProductTypeVD.Size = New System.Drawing.Size(24, 24)
        Me.PicProductTypeVD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductTypeVD.TabIndex = 19
        Me.PicProductTypeVD.TabStop = False
        '
        'PicProductTypeVT
        '
        Me.PicProductTypeVT.Image = Global.Brirobex.My.Resources.Resources.VTriplo1
        Me.PicProductTypeVT.Location = New System.Drawing.Point(408, 14)
        Me.PicProductTypeVT.Name = "PicProductTypeVT"
        Me.PicProductTypeVT.Size = New System.Drawing.Size(24, 24)
        Me.PicProductTypeVT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductTypeVT.TabIndex = 20
        Me.PicProductTypeVT.TabStop = False
        '
        'PicProductTypePC
        '
        Me.PicProductTypePC.Image = Global.Brirobex.My.Resources.Resources.exec1
        Me.PicProductTypePC.Location = New System.Drawing.Point(177, 14)
        Me.PicProductTypePC.Name = "PicProductTypePC"
        Me.PicProductTypePC.Size = New System.Drawing.Size(24, 24)
        Me.PicProductTypePC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductTypePC.TabIndex = 21
        Me.PicProductTypePC.TabStop = False
        '
        'PicProductTypeVS
        '
        Me.PicProductTypeVS.Image = Global.Brirobex.My.Resources.Resources.VSimples1
        Me.PicProductTypeVS.Location = New System.Drawing.Point(254, 14)
        Me.PicProductTypeVS.Name = "PicProductTypeVS"
        Me.PicProductTypeVS.Size = New System.Drawing.Size(24, 24)
        Me.PicProductTypeVS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductTypeVS.TabIndex = 22
        Me.PicProductTypeVS.TabStop = False
        '
        'PicDocumentDeliveryDateBegin
        '
        Me.PicDocumentDeliveryDateBegin.Image = Global.Brirobex.My.Resources.Resources.verde
        Me.PicDocumentDeliveryDateBegin.Location = New System.Drawing.Point(44, 40)
        Me.PicDocumentDeliveryDateBegin.Name = "PicDocumentDeliveryDateBegin"
        Me.PicDocumentDeliveryDateBegin.Size = New System.Drawing.Size(16, 16)
        Me.PicDocumentDeliveryDateBegin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentDeliveryDateBegin.TabIndex = 17
        Me.PicDocumentDeliveryDateBegin.TabStop = False
        '
        'PicDocumentDeliveryDateEnd
        '
        Me.PicDocumentDeliveryDateEnd.Image = Global.Brirobex.My.Resources.Resources.vermelho
        Me.PicDocumentDeliveryDateEnd.Location = New System.Drawing.Point(224, 40)
        Me.PicDocumentDeliveryDateEnd.Name = "PicDocumentDeliveryDateEnd"
        Me.PicDocumentDeliveryDateEnd.Size = New System.Drawing.Size(16, 16)
        Me.PicDocumentDeliveryDateEnd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDocumentDeliveryDateEnd.TabIndex = 17
        Me.PicDocumentDeliveryDateEnd.TabStop = False
        '
        'LblDocumentDeliveryDate
        '
        Me.LblDocumentDeliveryDate.AutoSize = True
        Me.LblDocumentDeliveryDate.Location = New System.Drawing.Point(66, 40)
        Me.LblDocumentDeliveryDate.Name = "LblDocumentDeliveryDate"
        Me.LblDocumentDeliveryDate.Size = New System.Drawing.Size(156, 13)
        Me.LblDocumentDeliveryDate.TabIndex = 17
        Me.LblDocumentDeliveryDate.Text = "| --------------------------------------------- >"
        '
        'PicProductExternalCode
        '
        Me.PicProductExternalCode.Image = Global.Brirobex.My.Resources.Resources.CExternos
        Me.PicProductExternalCode.Location = New System.Drawing.Point(433, 19)
        Me.PicProductExternalCode.Name = "PicProductExternalCode"
        Me.PicProductExternalCode.Size = New System.Drawing.Size(24, 24)
        Me.PicProductExternalCode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductExternalCode.TabIndex = 18
        Me.PicProductExternalCode.TabStop = False
        '
        'PicProductGroupedExternalCode
        '
        Me.PicProductGroupedExternalCode.Image = Global.Brirobex.My.Resources.Resources.cabinet1
        Me.PicProductGroupedExternalCode.Location = New System.Drawing.Point(433, 53)
        Me.PicProductGroupedExternalCode.Name = "PicProductGroupedExternalCode"
        Me.PicProductGroupedExternalCode.Size = New System.Drawing.Size(24, 24)
        Me.PicProductGroupedExternalCode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductGroupedExternalCode.TabIndex = 19
        Me.PicProductGroupedExternalCode.TabStop = False
        '
        'PicProductWorkCode
        '
        Me.PicProductWorkCode.Image = Global.Brirobex.My.Resources.Resources.configure
        Me.PicProductWorkCode.Location = New System.Drawing.Point(209, 49)
        Me.PicProductWorkCode.Name = "PicProductWorkCode"
        Me.PicProductWorkCode.Size = New System.Drawing.Size(24, 24)
        Me.PicProductWorkCode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductWorkCode.TabIndex = 20
        Me.PicProductWorkCode.TabStop = False
        '
        'PicProductCode
        '
        Me.PicProductCode.Image = Global.Brirobex.My.Resources.Resources._32px_Crystal_Clear_app_kblackbox
        Me.PicProductCode.Location = New System.Drawing.Point(209, 19)
        Me.PicProductCode.Name = "PicProductCode"
        Me.PicProductCode.Size = New System.Drawing.Size(24, 24)
        Me.PicProductCode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicProductCode.TabIndex = 21
        Me.PicProductCode.TabStop = False
        '
        'BtnPrint
        '
        Me.BtnPrint.Image = Global.Brirobex.My.Resources.Resources.printer11
        Me.BtnPrint.Location = New System.Drawing.Point(6, 182)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(463, 29)
        Me.BtnPrint.TabIndex = 17
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'GrpFilterResult
        '
        Me.GrpFilterResult.Controls.Add(Me.PicFilterResult)
        Me.GrpFilterResult.Controls.Add(Me.LblFilterResult)
        Me.GrpFilterResult.Location = New System.Drawing.Point(12, 239)
        Me.GrpFilterResult.Name = "GrpFilterResult"
        Me.GrpFilterResult.Size = New System.Drawing.Size(920, 60)
        Me.GrpFilterResult.TabIndex = 1
        Me.GrpFilterResult.TabStop = False
        '
        'LblFilterResult
        '
        Me.LblFilterResult.Location = New System.Drawing.Point(50, 16)
        Me.LblFilterResult.Name = "LblFilterResult"
        Me.LblFilterResult.Size = New System.Drawing.Size(864, 41)
        Me.LblFilterResult.TabIndex = 0
        '
        'PicFilterResult
        '
        Me.PicFilterResult.Image = Global.Brirobex.My.Resources.Resources.lc_datafilterspecialfilter
        Me.PicFilterResult.Location = New System.Drawing.Point(6, 14)
        Me.PicFilterResult.Name = "PicFilterResult"
        Me.PicFilterResult.Size = New System.Drawing.Size(32, 32)
        Me.PicFilterResult.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicFilterResult.TabIndex = 12
        Me.PicFilterResult.TabStop = False
        '
        'LblDocument
        '
        Me.LblDocument.AutoSize = True
        Me.LblDocument.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocument.Location = New System.Drawing.Point(6, 45)
        Me.LblDocument.Name = "LblDocument"
        Me.LblDocument.Size = New System.Drawing.Size(51, 12)
        Me.LblDocument.TabIndex = 11
        Me.LblDocument.Text = "documento"
        '
        'FrmProductionMap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 311)
        Me.Controls.Add(Me.GrpFilterResult)
        Me.Controls.Add(Me.GrpFilter)
        Me.Name = "FrmProductionMap"
        Me.Text = "Mapa de Produção"
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpClient.ResumeLayout(False)
        Me.GrpClient.PerformLayout()
        Me.GrpDocumentDeliveryDate.ResumeLayout(False)
        Me.GrpDocumentDeliveryDate.PerformLayout()
        Me.GrpDocument.ResumeLayout(False)
        Me.GrpDocument.PerformLayout()
        Me.GrpProduct.ResumeLayout(False)
        Me.GrpProduct.PerformLayout()
        Me.GrpDocumentStatus.ResumeLayout(False)
        Me.GrpDocumentStatus.PerformLayout()
        Me.GrpProductType.ResumeLayout(False)
        Me.GrpProductType.PerformLayout()
        CType(Me.PicClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentDeliveryDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentStatusScheduled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentStatusExecuting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentStatusReady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentStatusAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductTypeAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductTypeVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductTypeVT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductTypePC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductTypeVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentDeliveryDateBegin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDocumentDeliveryDateEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductExternalCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductGroupedExternalCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductWorkCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProductCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilterResult.ResumeLayout(False)
        CType(Me.PicFilterResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents GrpProductType As System.Windows.Forms.GroupBox
    Friend WithEvents TxtClientName As System.Windows.Forms.TextBox
    Friend WithEvents TxtClientCode As System.Windows.Forms.TextBox
    Friend WithEvents DtpDocumentDeliveryDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDocumentDeliveryDateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtDocumentCode As System.Windows.Forms.TextBox
    Friend WithEvents GrpClient As System.Windows.Forms.GroupBox
    Friend WithEvents GrpDocumentDeliveryDate As System.Windows.Forms.GroupBox
    Friend WithEvents GrpDocument As System.Windows.Forms.GroupBox
    Friend WithEvents GrpProduct As System.Windows.Forms.GroupBox
    Friend WithEvents TxtProductCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtProductExternalCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtProductGroupedExternalCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtProductWorkCode As System.Windows.Forms.TextBox
    Friend WithEvents GrpDocumentStatus As System.Windows.Forms.GroupBox
    Friend WithEvents RadDocumentStatusReady As System.Windows.Forms.RadioButton
    Friend WithEvents RadDocumentStatusExecuting As System.Windows.Forms.RadioButton
    Friend WithEvents RadDocumentStatusScheduled As System.Windows.Forms.RadioButton
    Friend WithEvents RadDocumentStatusAll As System.Windows.Forms.RadioButton
    Friend WithEvents ChkProductTypeVT As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProductTypeVD As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProductTypeVS As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProductTypePC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProductTypeAll As System.Windows.Forms.CheckBox
    Friend WithEvents PicClient As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocumentDeliveryDate As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocument As System.Windows.Forms.PictureBox
    Friend WithEvents PicProduct As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductType As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocumentStatus As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocumentStatusAll As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocumentStatusReady As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocumentStatusExecuting As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocumentStatusScheduled As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductTypeVS As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductTypePC As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductTypeVT As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductTypeVD As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductTypeAll As System.Windows.Forms.PictureBox
    Friend WithEvents LblDocumentDeliveryDate As System.Windows.Forms.Label
    Friend WithEvents PicDocumentDeliveryDateEnd As System.Windows.Forms.PictureBox
    Friend WithEvents PicDocumentDeliveryDateBegin As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductGroupedExternalCode As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductExternalCode As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductCode As System.Windows.Forms.PictureBox
    Friend WithEvents PicProductWorkCode As System.Windows.Forms.PictureBox
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents GrpFilterResult As System.Windows.Forms.GroupBox
    Friend WithEvents PicFilterResult As System.Windows.Forms.PictureBox
    Friend WithEvents LblFilterResult As System.Windows.Forms.Label
    Friend WithEvents LblDocument As System.Windows.Forms.Label
End Class
