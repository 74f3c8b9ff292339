' InitializeComponent of FrmSerial ("Séries de Documentos"), which its constructor calls: it creates the
' controls FrmSerial.vb declares and lays them out. Generated from the declarations.
Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GrpSerialPeriod = New System.Windows.Forms.GroupBox()
        Me.CmbPeriods = New System.Windows.Forms.ComboBox()
        Me.DtpSerialBeginDate = New System.Windows.Forms.DateTimePicker()
        Me.LblSerialBeginDate = New System.Windows.Forms.Label()
        Me.DtpSerialEndDate = New System.Windows.Forms.DateTimePicker()
        Me.LblSerialEndDate = New System.Windows.Forms.Label()
        Me.ChkSerialIsBoxVAT = New System.Windows.Forms.CheckBox()
        Me.LblSerialType = New System.Windows.Forms.Label()
        Me.CmbTypes = New System.Windows.Forms.ComboBox()
        Me.LblSerialDescription = New System.Windows.Forms.Label()
        Me.LblSerialCode = New System.Windows.Forms.Label()
        Me.TxtSerialDescription = New System.Windows.Forms.TextBox()
        Me.TxtSerialCode = New System.Windows.Forms.TextBox()
        Me.GrpSerialDocType = New System.Windows.Forms.GroupBox()
        Me.DgvSerialDocType2 = New System.Windows.Forms.DataGridView()
        Me.DgvSerialDocType1 = New System.Windows.Forms.DataGridView()
        Me.TmrCounters = New System.Windows.Forms.Timer(Me.components)
        Me.ChkSerialIsImport = New System.Windows.Forms.CheckBox()
        Me.LblMainDeletedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeleted = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainSeparator2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlbMain = New System.Windows.Forms.ToolStrip()
        Me.BtnSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.BtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.BtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.LblMainUpdatedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainSeparator1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StaMain = New System.Windows.Forms.StatusStrip()
        Me.LblUnsignedAT = New System.Windows.Forms.Label()
        Me.ChkSerialIsDefault = New System.Windows.Forms.CheckBox()
        Me.LblInactive = New System.Windows.Forms.Label()
        Me.LblSystem = New System.Windows.Forms.Label()
        Me.LblControl = New System.Windows.Forms.Label()
        Me.LblInternal = New System.Windows.Forms.Label()
        Me.LblSignedAT = New System.Windows.Forms.Label()
        Me.ChkSerialIsActive = New System.Windows.Forms.CheckBox()
        Me.GrpSerial = New System.Windows.Forms.GroupBox()
        Me.DgcSerialDocTypeID2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgvSerialDocTypeDocTypeID2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeDocTypeCode2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeATDocTypeCode2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeATCode2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeStart2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeCounter2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeCounterUpdated2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeIsActive2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcSerialDocTypeIsDefault2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcSerialDocTypeID1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgvSerialDocTypeDocTypeID1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeDocTypeCode1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeATDocTypeCode1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeATCode1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeStart1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeCounter1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeCounterUpdated1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSerialDocTypeIsActive1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcSerialDocTypeIsDefault1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CtxSerial2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuComunicate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxSerial1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuComunicate1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        '
        'TlbMain
        '
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Text = "Gravar"
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Text = "Apagar"
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Text = "Imprimir"
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Text = "Fechar"
        Me.BtnSave.Visible = False
        Me.BtnDelete.Visible = False
        Me.BtnPrint.Visible = False
        Me.TlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnSave, Me.BtnDelete, Me.BtnPrint, Me.BtnCancel})
        Me.TlbMain.Name = "TlbMain"
        '
        'StaMain
        '
        Me.LblMainCreated.Name = "LblMainCreated"
        Me.LblMainCreated.Text = "Criado:"
        Me.LblMainCreated.Visible = False
        Me.LblMainCreatedAt.Name = "LblMainCreatedAt"
        Me.LblMainCreatedAt.Text = ""
        Me.LblMainCreatedAt.Visible = False
        Me.LblMainCreatedSeparator.Name = "LblMainCreatedSeparator"
        Me.LblMainCreatedSeparator.Text = "por"
        Me.LblMainCreatedSeparator.Visible = False
        Me.LblMainCreatedBy.Name = "LblMainCreatedBy"
        Me.LblMainCreatedBy.Text = ""
        Me.LblMainCreatedBy.Visible = False
        Me.LblMainSeparator1.Name = "LblMainSeparator1"
        Me.LblMainSeparator1.Text = "|"
        Me.LblMainSeparator1.Visible = False
        Me.LblMainUpdated.Name = "LblMainUpdated"
        Me.LblMainUpdated.Text = "Alterado:"
        Me.LblMainUpdated.Visible = False
        Me.LblMainUpdatedAt.Name = "LblMainUpdatedAt"
        Me.LblMainUpdatedAt.Text = ""
        Me.LblMainUpdatedAt.Visible = False
        Me.LblMainUpdatedSeparator.Name = "LblMainUpdatedSeparator"
        Me.LblMainUpdatedSeparator.Text = "por"
        Me.LblMainUpdatedSeparator.Visible = False
        Me.LblMainUpdatedBy.Name = "LblMainUpdatedBy"
        Me.LblMainUpdatedBy.Text = ""
        Me.LblMainUpdatedBy.Visible = False
        Me.LblMainSeparator2.Name = "LblMainSeparator2"
        Me.LblMainSeparator2.Text = "|"
        Me.LblMainSeparator2.Visible = False
        Me.LblMainDeleted.Name = "LblMainDeleted"
        Me.LblMainDeleted.Text = "Apagado:"
        Me.LblMainDeleted.Visible = False
        Me.LblMainDeletedAt.Name = "LblMainDeletedAt"
        Me.LblMainDeletedAt.Text = ""
        Me.LblMainDeletedAt.Visible = False
        Me.LblMainDeletedSeparator.Name = "LblMainDeletedSeparator"
        Me.LblMainDeletedSeparator.Text = "por"
        Me.LblMainDeletedSeparator.Visible = False
        Me.LblMainDeletedBy.Name = "LblMainDeletedBy"
        Me.LblMainDeletedBy.Text = ""
        Me.LblMainDeletedBy.Visible = False
        Me.StaMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMainCreated, Me.LblMainCreatedAt, Me.LblMainCreatedSeparator, Me.LblMainCreatedBy, Me.LblMainSeparator1, Me.LblMainUpdated, Me.LblMainUpdatedAt, Me.LblMainUpdatedSeparator, Me.LblMainUpdatedBy, Me.LblMainSeparator2, Me.LblMainDeleted, Me.LblMainDeletedAt, Me.LblMainDeletedSeparator, Me.LblMainDeletedBy})
        Me.StaMain.Name = "StaMain"
        '
        'LblSerialCode
        '
        Me.LblSerialCode.AutoSize = True
        Me.LblSerialCode.Location = New System.Drawing.Point(10, 23)
        Me.LblSerialCode.Name = "LblSerialCode"
        Me.LblSerialCode.Text = "Código:"
        '
        'TxtSerialCode
        '
        Me.TxtSerialCode.Location = New System.Drawing.Point(90, 20)
        Me.TxtSerialCode.Name = "TxtSerialCode"
        Me.TxtSerialCode.Size = New System.Drawing.Size(120, 21)
        '
        'LblSerialDescription
        '
        Me.LblSerialDescription.AutoSize = True
        Me.LblSerialDescription.Location = New System.Drawing.Point(10, 51)
        Me.LblSerialDescription.Name = "LblSerialDescription"
        Me.LblSerialDescription.Text = "Descrição:"
        '
        'TxtSerialDescription
        '
        Me.TxtSerialDescription.Location = New System.Drawing.Point(90, 48)
        Me.TxtSerialDescription.Name = "TxtSerialDescription"
        Me.TxtSerialDescription.Size = New System.Drawing.Size(300, 21)
        '
        'LblSerialType
        '
        Me.LblSerialType.AutoSize = True
        Me.LblSerialType.Location = New System.Drawing.Point(10, 79)
        Me.LblSerialType.Name = "LblSerialType"
        Me.LblSerialType.Text = "Tipo:"
        '
        'CmbTypes
        '
        Me.CmbTypes.Location = New System.Drawing.Point(90, 76)
        Me.CmbTypes.Name = "CmbTypes"
        Me.CmbTypes.Size = New System.Drawing.Size(300, 21)
        Me.TxtSerialCode.MaxLength = 8
        Me.TxtSerialDescription.MaxLength = 255
        Me.CmbTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ChkSerialIsActive
        '
        Me.ChkSerialIsActive.AutoSize = True
        Me.ChkSerialIsActive.Location = New System.Drawing.Point(10, 104)
        Me.ChkSerialIsActive.Name = "ChkSerialIsActive"
        Me.ChkSerialIsActive.Text = "Activa"
        '
        'ChkSerialIsDefault
        '
        Me.ChkSerialIsDefault.AutoSize = True
        Me.ChkSerialIsDefault.Location = New System.Drawing.Point(120, 104)
        Me.ChkSerialIsDefault.Name = "ChkSerialIsDefault"
        Me.ChkSerialIsDefault.Text = "Por Omissão"
        '
        'ChkSerialIsBoxVAT
        '
        Me.ChkSerialIsBoxVAT.AutoSize = True
        Me.ChkSerialIsBoxVAT.Location = New System.Drawing.Point(230, 104)
        Me.ChkSerialIsBoxVAT.Name = "ChkSerialIsBoxVAT"
        Me.ChkSerialIsBoxVAT.Text = "IVA de Caixa"
        '
        'ChkSerialIsImport
        '
        Me.ChkSerialIsImport.AutoSize = True
        Me.ChkSerialIsImport.Location = New System.Drawing.Point(340, 104)
        Me.ChkSerialIsImport.Name = "ChkSerialIsImport"
        Me.ChkSerialIsImport.Text = "Importação"
        '
        'LblSignedAT
        '
        Me.LblSignedAT.AutoSize = True
        Me.LblSignedAT.BackColor = System.Drawing.Color.LightGreen
        Me.LblSignedAT.Location = New System.Drawing.Point(10, 132)
        Me.LblSignedAT.Name = "LblSignedAT"
        Me.LblSignedAT.Text = "Comunicada à AT"
        '
        'LblUnsignedAT
        '
        Me.LblUnsignedAT.AutoSize = True
        Me.LblUnsignedAT.BackColor = System.Drawing.Color.LightSalmon
        Me.LblUnsignedAT.Location = New System.Drawing.Point(130, 132)
        Me.LblUnsignedAT.Name = "LblUnsignedAT"
        Me.LblUnsignedAT.Text = "Não comunicada à AT"
        '
        'LblInternal
        '
        Me.LblInternal.AutoSize = True
        Me.LblInternal.BackColor = System.Drawing.Color.Gold
        Me.LblInternal.Location = New System.Drawing.Point(250, 132)
        Me.LblInternal.Name = "LblInternal"
        Me.LblInternal.Text = "Interna"
        '
        'LblControl
        '
        Me.LblControl.AutoSize = True
        Me.LblControl.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblControl.Location = New System.Drawing.Point(370, 132)
        Me.LblControl.Name = "LblControl"
        Me.LblControl.Text = "Controlo"
        '
        'LblSystem
        '
        Me.LblSystem.AutoSize = True
        Me.LblSystem.BackColor = System.Drawing.Color.LightPink
        Me.LblSystem.Location = New System.Drawing.Point(490, 132)
        Me.LblSystem.Name = "LblSystem"
        Me.LblSystem.Text = "Sistema"
        '
        'LblInactive
        '
        Me.LblInactive.AutoSize = True
        Me.LblInactive.BackColor = System.Drawing.Color.Gray
        Me.LblInactive.Location = New System.Drawing.Point(610, 132)
        Me.LblInactive.Name = "LblInactive"
        Me.LblInactive.Text = "Inactiva"
        '
        'GrpSerial
        '
        Me.GrpSerial.Controls.Add(Me.LblSerialCode)
        Me.GrpSerial.Controls.Add(Me.TxtSerialCode)
        Me.GrpSerial.Controls.Add(Me.LblSerialDescription)
        Me.GrpSerial.Controls.Add(Me.TxtSerialDescription)
        Me.GrpSerial.Controls.Add(Me.LblSerialType)
        Me.GrpSerial.Controls.Add(Me.CmbTypes)
        Me.GrpSerial.Controls.Add(Me.ChkSerialIsActive)
        Me.GrpSerial.Controls.Add(Me.ChkSerialIsDefault)
        Me.GrpSerial.Controls.Add(Me.ChkSerialIsBoxVAT)
        Me.GrpSerial.Controls.Add(Me.ChkSerialIsImport)
        Me.GrpSerial.Controls.Add(Me.LblSignedAT)
        Me.GrpSerial.Controls.Add(Me.LblUnsignedAT)
        Me.GrpSerial.Controls.Add(Me.LblInternal)
        Me.GrpSerial.Controls.Add(Me.LblControl)
        Me.GrpSerial.Controls.Add(Me.LblSystem)
        Me.GrpSerial.Controls.Add(Me.LblInactive)
        Me.GrpSerial.Location = New System.Drawing.Point(12, 30)
        Me.GrpSerial.Name = "GrpSerial"
        Me.GrpSerial.Size = New System.Drawing.Size(740, 162)
        Me.GrpSerial.Text = "Série"
        '
        'GrpSerialPeriod
        '
        Me.LblSerialBeginDate.AutoSize = True
        Me.LblSerialBeginDate.Location = New System.Drawing.Point(10, 23)
        Me.LblSerialBeginDate.Name = "LblSerialBeginDate"
        Me.LblSerialBeginDate.Text = "Início:"
        Me.LblSerialEndDate.AutoSize = True
        Me.LblSerialEndDate.Location = New System.Drawing.Point(250, 23)
        Me.LblSerialEndDate.Name = "LblSerialEndDate"
        Me.LblSerialEndDate.Text = "Fim:"
        Me.DtpSerialBeginDate.Location = New System.Drawing.Point(70, 20)
        Me.DtpSerialBeginDate.Name = "DtpSerialBeginDate"
        Me.DtpSerialEndDate.Location = New System.Drawing.Point(300, 20)
        Me.DtpSerialEndDate.Name = "DtpSerialEndDate"
        Me.CmbPeriods.Location = New System.Drawing.Point(520, 20)
        Me.CmbPeriods.Name = "CmbPeriods"
        Me.CmbPeriods.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GrpSerialPeriod.Controls.Add(Me.LblSerialBeginDate)
        Me.GrpSerialPeriod.Controls.Add(Me.DtpSerialBeginDate)
        Me.GrpSerialPeriod.Controls.Add(Me.LblSerialEndDate)
        Me.GrpSerialPeriod.Controls.Add(Me.DtpSerialEndDate)
        Me.GrpSerialPeriod.Controls.Add(Me.CmbPeriods)
        Me.GrpSerialPeriod.Location = New System.Drawing.Point(12, 198)
        Me.GrpSerialPeriod.Name = "GrpSerialPeriod"
        Me.GrpSerialPeriod.Size = New System.Drawing.Size(740, 55)
        Me.GrpSerialPeriod.Text = "Período"
        '
        'DgcSerialDocTypeID1
        '
        Me.DgcSerialDocTypeID1.HeaderText = "ID"
        Me.DgcSerialDocTypeID1.Name = "DgcSerialDocTypeID1"
        Me.DgcSerialDocTypeID1.Visible = False
        Me.DgcSerialDocTypeID1.ReadOnly = True
        '
        'DgvSerialDocTypeDocTypeID1
        '
        Me.DgvSerialDocTypeDocTypeID1.HeaderText = "Tipo"
        Me.DgvSerialDocTypeDocTypeID1.Name = "DgvSerialDocTypeDocTypeID1"
        Me.DgvSerialDocTypeDocTypeID1.Visible = False
        Me.DgvSerialDocTypeDocTypeID1.ReadOnly = True
        '
        'DgcSerialDocTypeDocTypeCode1
        '
        Me.DgcSerialDocTypeDocTypeCode1.HeaderText = "Documento"
        Me.DgcSerialDocTypeDocTypeCode1.Name = "DgcSerialDocTypeDocTypeCode1"
        Me.DgcSerialDocTypeDocTypeCode1.ReadOnly = True
        '
        'DgcSerialDocTypeATDocTypeCode1
        '
        Me.DgcSerialDocTypeATDocTypeCode1.HeaderText = "Tipo AT"
        Me.DgcSerialDocTypeATDocTypeCode1.Name = "DgcSerialDocTypeATDocTypeCode1"
        Me.DgcSerialDocTypeATDocTypeCode1.ReadOnly = True
        '
        'DgcSerialDocTypeATCode1
        '
        Me.DgcSerialDocTypeATCode1.HeaderText = "Código AT"
        Me.DgcSerialDocTypeATCode1.Name = "DgcSerialDocTypeATCode1"
        Me.DgcSerialDocTypeATCode1.ReadOnly = True
        '
        'DgcSerialDocTypeStart1
        '
        Me.DgcSerialDocTypeStart1.HeaderText = "Início"
        Me.DgcSerialDocTypeStart1.Name = "DgcSerialDocTypeStart1"
        Me.DgcSerialDocTypeStart1.ReadOnly = True
        '
        'DgcSerialDocTypeCounter1
        '
        Me.DgcSerialDocTypeCounter1.HeaderText = "Contador"
        Me.DgcSerialDocTypeCounter1.Name = "DgcSerialDocTypeCounter1"
        Me.DgcSerialDocTypeCounter1.ReadOnly = True
        '
        'DgcSerialDocTypeCounterUpdated1
        '
        Me.DgcSerialDocTypeCounterUpdated1.HeaderText = "Actualizado"
        Me.DgcSerialDocTypeCounterUpdated1.Name = "DgcSerialDocTypeCounterUpdated1"
        Me.DgcSerialDocTypeCounterUpdated1.ReadOnly = True
        '
        'DgcSerialDocTypeIsActive1
        '
        Me.DgcSerialDocTypeIsActive1.HeaderText = "Activa"
        Me.DgcSerialDocTypeIsActive1.Name = "DgcSerialDocTypeIsActive1"
        '
        'DgcSerialDocTypeIsDefault1
        '
        Me.DgcSerialDocTypeIsDefault1.HeaderText = "Omissão"
        Me.DgcSerialDocTypeIsDefault1.Name = "DgcSerialDocTypeIsDefault1"
        '
        'DgvSerialDocType1
        '
        Me.DgvSerialDocType1.AllowUserToAddRows = False
        Me.DgvSerialDocType1.AllowUserToDeleteRows = False
        Me.DgvSerialDocType1.RowHeadersVisible = False
        Me.DgvSerialDocType1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcSerialDocTypeID1, Me.DgvSerialDocTypeDocTypeID1, Me.DgcSerialDocTypeDocTypeCode1, Me.DgcSerialDocTypeATDocTypeCode1, Me.DgcSerialDocTypeATCode1, Me.DgcSerialDocTypeStart1, Me.DgcSerialDocTypeCounter1, Me.DgcSerialDocTypeCounterUpdated1, Me.DgcSerialDocTypeIsActive1, Me.DgcSerialDocTypeIsDefault1})
        Me.DgvSerialDocType1.ContextMenuStrip = Me.CtxSerial1
        Me.DgvSerialDocType1.Location = New System.Drawing.Point(6, 20)
        Me.DgvSerialDocType1.Name = "DgvSerialDocType1"
        Me.DgvSerialDocType1.Size = New System.Drawing.Size(360, 300)
        '
        'MnuComunicate1
        '
        Me.MnuComunicate1.Name = "MnuComunicate1"
        Me.MnuComunicate1.Text = "Comunicar à AT"
        '
        'CtxSerial1
        '
        Me.CtxSerial1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuComunicate1})
        Me.CtxSerial1.Name = "CtxSerial1"
        '
        'DgcSerialDocTypeID2
        '
        Me.DgcSerialDocTypeID2.HeaderText = "ID"
        Me.DgcSerialDocTypeID2.Name = "DgcSerialDocTypeID2"
        Me.DgcSerialDocTypeID2.Visible = False
        Me.DgcSerialDocTypeID2.ReadOnly = True
        '
        'DgvSerialDocTypeDocTypeID2
        '
        Me.DgvSerialDocTypeDocTypeID2.HeaderText = "Tipo"
        Me.DgvSerialDocTypeDocTypeID2.Name = "DgvSerialDocTypeDocTypeID2"
        Me.DgvSerialDocTypeDocTypeID2.Visible = False
        Me.DgvSerialDocTypeDocTypeID2.ReadOnly = True
        '
        'DgcSerialDocTypeDocTypeCode2
        '
        Me.DgcSerialDocTypeDocTypeCode2.HeaderText = "Documento"
        Me.DgcSerialDocTypeDocTypeCode2.Name = "DgcSerialDocTypeDocTypeCode2"
        Me.DgcSerialDocTypeDocTypeCode2.ReadOnly = True
        '
        'DgcSerialDocTypeATDocTypeCode2
        '
        Me.DgcSerialDocTypeATDocTypeCode2.HeaderText = "Tipo AT"
        Me.DgcSerialDocTypeATDocTypeCode2.Name = "DgcSerialDocTypeATDocTypeCode2"
        Me.DgcSerialDocTypeATDocTypeCode2.ReadOnly = True
        '
        'DgcSerialDocTypeATCode2
        '
        Me.DgcSerialDocTypeATCode2.HeaderText = "Código AT"
        Me.DgcSerialDocTypeATCode2.Name = "DgcSerialDocTypeATCode2"
        Me.DgcSerialDocTypeATCode2.ReadOnly = True
        '
        'DgcSerialDocTypeStart2
        '
        Me.DgcSerialDocTypeStart2.HeaderText = "Início"
        Me.DgcSerialDocTypeStart2.Name = "DgcSerialDocTypeStart2"
        Me.DgcSerialDocTypeStart2.ReadOnly = True
        '
        'DgcSerialDocTypeCounter2
        '
        Me.DgcSerialDocTypeCounter2.HeaderText = "Contador"
        Me.DgcSerialDocTypeCounter2.Name = "DgcSerialDocTypeCounter2"
        Me.DgcSerialDocTypeCounter2.ReadOnly = True
        '
        'DgcSerialDocTypeCounterUpdated2
        '
        Me.DgcSerialDocTypeCounterUpdated2.HeaderText = "Actualizado"
        Me.DgcSerialDocTypeCounterUpdated2.Name = "DgcSerialDocTypeCounterUpdated2"
        Me.DgcSerialDocTypeCounterUpdated2.ReadOnly = True
        '
        'DgcSerialDocTypeIsActive2
        '
        Me.DgcSerialDocTypeIsActive2.HeaderText = "Activa"
        Me.DgcSerialDocTypeIsActive2.Name = "DgcSerialDocTypeIsActive2"
        '
        'DgcSerialDocTypeIsDefault2
        '
        Me.DgcSerialDocTypeIsDefault2.HeaderText = "Omissão"
        Me.DgcSerialDocTypeIsDefault2.Name = "DgcSerialDocTypeIsDefault2"
        '
        'DgvSerialDocType2
        '
        Me.DgvSerialDocType2.AllowUserToAddRows = False
        Me.DgvSerialDocType2.AllowUserToDeleteRows = False
        Me.DgvSerialDocType2.RowHeadersVisible = False
        Me.DgvSerialDocType2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcSerialDocTypeID2, Me.DgvSerialDocTypeDocTypeID2, Me.DgcSerialDocTypeDocTypeCode2, Me.DgcSerialDocTypeATDocTypeCode2, Me.DgcSerialDocTypeATCode2, Me.DgcSerialDocTypeStart2, Me.DgcSerialDocTypeCounter2, Me.DgcSerialDocTypeCounterUpdated2, Me.DgcSerialDocTypeIsActive2, Me.DgcSerialDocTypeIsDefault2})
        Me.DgvSerialDocType2.ContextMenuStrip = Me.CtxSerial2
        Me.DgvSerialDocType2.Location = New System.Drawing.Point(372, 20)
        Me.DgvSerialDocType2.Name = "DgvSerialDocType2"
        Me.DgvSerialDocType2.Size = New System.Drawing.Size(360, 300)
        '
        'MnuComunicate2
        '
        Me.MnuComunicate2.Name = "MnuComunicate2"
        Me.MnuComunicate2.Text = "Comunicar à AT"
        '
        'CtxSerial2
        '
        Me.CtxSerial2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuComunicate2})
        Me.CtxSerial2.Name = "CtxSerial2"
        '
        'GrpSerialDocType
        '
        Me.GrpSerialDocType.Controls.Add(Me.DgvSerialDocType1)
        Me.GrpSerialDocType.Controls.Add(Me.DgvSerialDocType2)
        Me.GrpSerialDocType.Location = New System.Drawing.Point(12, 260)
        Me.GrpSerialDocType.Name = "GrpSerialDocType"
        Me.GrpSerialDocType.Size = New System.Drawing.Size(740, 330)
        Me.GrpSerialDocType.Text = "Tipos de Documento"
        '
        'TmrCounters
        '
        Me.TmrCounters.Interval = 10000
        '
        'FrmSerial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 622)
        Me.Controls.Add(Me.GrpSerialDocType)
        Me.Controls.Add(Me.GrpSerialPeriod)
        Me.Controls.Add(Me.GrpSerial)
        Me.Controls.Add(Me.StaMain)
        Me.Controls.Add(Me.TlbMain)
        Me.Name = "FrmSerial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Série de Documentos"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
