<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCheckingAccountProduct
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GrpFilter = New System.Windows.Forms.GroupBox()
        Me.BtnProduct5 = New System.Windows.Forms.Button()
        Me.LblProduct5 = New System.Windows.Forms.Label()
        Me.TxtProduct5 = New System.Windows.Forms.TextBox()
        Me.BtnProduct4 = New System.Windows.Forms.Button()
        Me.LblProduct4 = New System.Windows.Forms.Label()
        Me.TxtProduct4 = New System.Windows.Forms.TextBox()
        Me.BtnProduct3 = New System.Windows.Forms.Button()
        Me.LblProduct3 = New System.Windows.Forms.Label()
        Me.TxtProduct3 = New System.Windows.Forms.TextBox()
        Me.BtnProduct2 = New System.Windows.Forms.Button()
        Me.LblProduct2 = New System.Windows.Forms.Label()
        Me.TxtProduct2 = New System.Windows.Forms.TextBox()
        Me.GrpDocumentType = New System.Windows.Forms.GroupBox()
        Me.ChkBudget = New System.Windows.Forms.CheckBox()
        Me.RadDocumentsSupplier = New System.Windows.Forms.RadioButton()
        Me.ChkOrder = New System.Windows.Forms.CheckBox()
        Me.RadDocumentsCustomer = New System.Windows.Forms.RadioButton()
        Me.ChkShippingGuide = New System.Windows.Forms.CheckBox()
        Me.RadDocumentsBoth = New System.Windows.Forms.RadioButton()
        Me.ChkCreditNote = New System.Windows.Forms.CheckBox()
        Me.ChkInvoice = New System.Windows.Forms.CheckBox()
        Me.GrpRows = New System.Windows.Forms.GroupBox()
        Me.RadAllRows = New System.Windows.Forms.RadioButton()
        Me.Rad1000Rows = New System.Windows.Forms.RadioButton()
        Me.Rad500Rows = New System.Windows.Forms.RadioButton()
        Me.Rad100Rows = New System.Windows.Forms.RadioButton()
        Me.GrpInterval = New System.Windows.Forms.GroupBox()
        Me.RadAllYears = New System.Windows.Forms.RadioButton()
        Me.Rad5Years = New System.Windows.Forms.RadioButton()
        Me.Rad2Years = New System.Windows.Forms.RadioButton()
        Me.BtnCustomer = New System.Windows.Forms.Button()
        Me.BtnSupplier = New System.Windows.Forms.Button()
        Me.BtnProduct1 = New System.Windows.Forms.Button()
        Me.LblEntity = New System.Windows.Forms.Label()
        Me.TxtEntity = New System.Windows.Forms.TextBox()
        Me.LblProduct1 = New System.Windows.Forms.Label()
        Me.TxtProduct1 = New System.Windows.Forms.TextBox()
        Me.DgvData = New System.Windows.Forms.DataGridView()
        Me.DgcLineID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocumentCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcEntity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcIssueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcLineCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcUnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDiscounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.GrpFilter.SuspendLayout()
        Me.GrpDocumentType.SuspendLayout()
        Me.GrpRows.SuspendLayout()
        Me.GrpInterval.SuspendLayout()
        CType(Me.DgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpFilter
        '
        Me.GrpFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpFilter.Controls.Add(Me.BtnProduct5)
        Me.GrpFilter.Controls.Add(Me.LblProduct5)
        Me.GrpFilter.Controls.Add(Me.TxtProduct5)
        Me.GrpFilter.Controls.Add(Me.BtnProduct4)
        Me.GrpFilter.Controls.Add(Me.LblProduct4)
        Me.GrpFilter.Controls.Add(Me.TxtProduct4)
        Me.GrpFilter.Controls.Add(Me.BtnProduct3)
        Me.GrpFilter.Controls.Add(Me.LblProduct3)
        Me.GrpFilter.Controls.Add(Me.TxtProduct3)
        Me.GrpFilter.Controls.Add(Me.BtnProduct2)
        Me.GrpFilter.Controls.Add(Me.LblProduct2)
        Me.GrpFilter.Controls.Add(Me.TxtProduct2)
        Me.GrpFilter.Controls.Add(Me.GrpDocumentType)
        Me.GrpFilter.Controls.Add(Me.GrpRows)
        Me.GrpFilter.Controls.Add(Me.GrpInterval)
        Me.GrpFilter.Controls.Add(Me.BtnCustomer)
        Me.GrpFilter.Controls.Add(Me.BtnSupplier)
        Me.GrpFilter.Controls.Add(Me.BtnProduct1)
        Me.GrpFilter.Controls.Add(Me.LblEntity)
        Me.GrpFilter.Controls.Add(Me.TxtEntity)
        Me.GrpFilter.Controls.Add(Me.LblProduct1)
        Me.GrpFilter.Controls.Add(Me.TxtProduct1)
        Me.GrpFilter.Location = New System.Drawing.Point(12, 12)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(960, 270)
        Me.GrpFilter.TabIndex = 0
        Me.GrpFilter.TabStop = False
        '
        'BtnProduct5
        '
        Me.BtnProduct5.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProduct5.Location = New System.Drawing.Point(921, 121)
        Me.BtnProduct5.Name = "BtnProduct5"
        Me.BtnProduct5.Size = New System.Drawing.Size(33, 23)
        Me.BtnProduct5.TabIndex = 34
        Me.BtnProduct5.TabStop = False
        Me.BtnProduct5.Text = "P"
        Me.BtnProduct5.UseVisualStyleBackColor = True
        '
        'LblProduct5
        '
        Me.LblProduct5.AutoSize = True
        Me.LblProduct5.Location = New System.Drawing.Point(6, 126)
        Me.LblProduct5.Name = "LblProduct5"
        Me.LblProduct5.Size = New System.Drawing.Size(49, 13)
        Me.LblProduct5.TabIndex = 32
        Me.LblProduct5.Text = "Produto"
        '
        'TxtProduct5
        '
        Me.TxtProduct5.Location = New System.Drawing.Point(79, 123)
        Me.TxtProduct5.Name = "TxtProduct5"
        Me.TxtProduct5.Size = New System.Drawing.Size(836, 20)
        Me.TxtProduct5.TabIndex = 33
        '
        'BtnProduct4
        '
        Me.BtnProduct4.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProduct4.Location = New System.Drawing.Point(921, 95)
        Me.BtnProduct4.Name = "BtnProduct4"
        Me.BtnProduct4.Size = New System.Drawing.Size(33, 23)
        Me.BtnProduct4.TabIndex = 31
        Me.BtnProduct4.TabStop = False
        Me.BtnProduct4.Text = "P"
        Me.BtnProduct4.UseVisualStyleBackColor = True
        '
        'LblProduct4
        '
        Me.LblProduct4.AutoSize = True
        Me.LblProduct4.Location = New System.Drawing.Point(6, 100)
        Me.LblProduct4.Name = "LblProduct4"
        Me.LblProduct4.Size = New System.Drawing.Size(49, 13)
        Me.LblProduct4.TabIndex = 29
        Me.LblProduct4.Text = "Produto"
        '
        'TxtProduct4
        '
        Me.TxtProduct4.Location = New System.Drawing.Point(79, 97)
        Me.TxtProduct4.Name = "TxtProduct4"
        Me.TxtProduct4.Size = New System.Drawing.Size(836, 20)
        Me.TxtProduct4.TabIndex = 30
        '
        'BtnProduct3
        '
        Me.BtnProduct3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProduct3.Location = New System.Drawing.Point(921, 69)
        Me.BtnProduct3.Name = "BtnProduct3"
        Me.BtnProduct3.Size = New System.Drawing.Size(33, 23)
        Me.BtnProduct3.TabIndex = 28
        Me.BtnProduct3.TabStop = False
        Me.BtnProduct3.Text = "P"
        Me.BtnProduct3.UseVisualStyleBackColor = True
        '
        'LblProduct3
        '
        Me.LblProduct3.AutoSize = True
        Me.LblProduct3.Location = New System.Drawing.Point(6, 74)
        Me.LblProduct3.Name = "LblProduct3"
        Me.LblProduct3.Size = New System.Drawing.Size(49, 13)
        Me.LblProduct3.TabIndex = 26
        Me.LblProduct3.Text = "Produto"
        '
        'TxtProduct3
        '
        Me.TxtProduct3.Location = New System.Drawing.Point(79, 71)
        Me.TxtProduct3.Name = "TxtProduct3"
        Me.TxtProduct3.Size = New System.Drawing.Size(836, 20)
        Me.TxtProduct3.TabIndex = 27
        '
        'BtnProduct2
        '
        Me.BtnProduct2.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProduct2.Location = New System.Drawing.Point(921, 43)
        Me.BtnProduct2.Name = "BtnProduct2"
        Me.BtnProduct2.Size = New System.Drawing.Size(33, 23)
        Me.BtnProduct2.TabIndex = 25
        Me.BtnProduct2.TabStop = False
        Me.BtnProduct2.Text = "P"
        Me.BtnProduct2.UseVisualStyleBackColor = True
        '
        'LblProduct2
        '
        Me.LblProduct2.AutoSize = True
        Me.LblProduct2.Location = New System.Drawing.Point(6, 48)
        Me.LblProduct2.Name = "LblProduct2"
        Me.LblProduct2.Size = New System.Drawing.Size(49, 13)
        Me.LblProduct2.TabIndex = 23
        Me.LblProduct2.Text = "Produto"
        '
        'TxtProduct2
        '
        Me.TxtProduct2.Location = New System.Drawing.Point(79, 45)
        Me.TxtProduct2.Name = "TxtProduct2"
        Me.TxtProduct2.Size = New System.Drawing.Size(836, 20)
        Me.TxtProduct2.TabIndex = 24
        '
        'GrpDocumentType
        '
        Me.GrpDocumentType.Controls.Add(Me.ChkBudget)
        Me.GrpDocumentType.Controls.Add(Me.RadDocumentsSupplier)
        Me.GrpDocumentType.Controls.Add(Me.ChkOrder)
        Me.GrpDocumentType.Controls.Add(Me.RadDocumentsCustomer)
        Me.GrpDocumentType.Controls.Add(Me.ChkShippingGuide)
        Me.GrpDocumentType.Controls.Add(Me.RadDocumentsBoth)
        Me.GrpDocumentType.Controls.Add(Me.ChkCreditNote)
        Me.GrpDocumentType.Controls.Add(Me.ChkInvoice)
        Me.GrpDocumentType.Enabled = False
        Me.GrpDocumentType.Location = New System.Drawing.Point(79, 175)
        Me.GrpDocumentType.Name = "GrpDocumentType"
        Me.GrpDocumentType.Size = New System.Drawing.Size(637, 90)
        Me.GrpDocumentType.TabIndex = 8
        Me.GrpDocumentType.TabStop = False
        Me.GrpDocumentType.Text = "Documentos"
        '
        'ChkBudget
        '
        Me.ChkBudget.AutoSize = True
        Me.ChkBudget.Location = New System.Drawing.Point(544, 68)
        Me.ChkBudget.Name = "ChkBudget"
        Me.ChkBudget.Size = New System.Drawing.Size(86, 17)
        Me.ChkBudget.TabIndex = 16
        Me.ChkBudget.Text = "Orçamentos"
        Me.ChkBudget.UseVisualStyleBackColor = True
        '
        'RadDocumentsSupplier
        '
        Me.RadDocumentsSupplier.AutoSize = True
        Me.RadDocumentsSupplier.Location = New System.Drawing.Point(284, 35)
        Me.RadDocumentsSupplier.Name = "RadDocumentsSupplier"
        Me.RadDocumentsSupplier.Size = New System.Drawing.Size(85, 17)
        Me.RadDocumentsSupplier.TabIndex = 11
        Me.RadDocumentsSupplier.Text = "Fornecedor"
        Me.RadDocumentsSupplier.UseVisualStyleBackColor = True
        '
        'ChkOrder
        '
        Me.ChkOrder.AutoSize = True
        Me.ChkOrder.Location = New System.Drawing.Point(372, 68)
        Me.ChkOrder.Name = "ChkOrder"
        Me.ChkOrder.Size = New System.Drawing.Size(140, 17)
        Me.ChkOrder.TabIndex = 15
        Me.ChkOrder.Text = "Ordens / Encomendas"
        Me.ChkOrder.UseVisualStyleBackColor = True
        '
        'RadDocumentsCustomer
        '
        Me.RadDocumentsCustomer.AutoSize = True
        Me.RadDocumentsCustomer.Location = New System.Drawing.Point(106, 35)
        Me.RadDocumentsCustomer.Name = "RadDocumentsCustomer"
        Me.RadDocumentsCustomer.Size = New System.Drawing.Size(67, 17)
        Me.RadDocumentsCustomer.TabIndex = 10
        Me.RadDocumentsCustomer.Text = "Cliente"
        Me.RadDocumentsCustomer.UseVisualStyleBackColor = True
        '
        'ChkShippingGuide
        '
        Me.ChkShippingGuide.AutoSize = True
        Me.ChkShippingGuide.Location = New System.Drawing.Point(284, 68)
        Me.ChkShippingGuide.Name = "ChkShippingGuide"
        Me.ChkShippingGuide.Size = New System.Drawing.Size(56, 17)
        Me.ChkShippingGuide.TabIndex = 14
        Me.ChkShippingGuide.Text = "Guias"
        Me.ChkShippingGuide.UseVisualStyleBackColor = True
        '
        'RadDocumentsBoth
        '
        Me.RadDocumentsBoth.AutoSize = True
        Me.RadDocumentsBoth.Checked = True
        Me.RadDocumentsBoth.Location = New System.Drawing.Point(6, 35)
        Me.RadDocumentsBoth.Name = "RadDocumentsBoth"
        Me.RadDocumentsBoth.Size = New System.Drawing.Size(55, 17)
        Me.RadDocumentsBoth.TabIndex = 9
        Me.RadDocumentsBoth.TabStop = True
        Me.RadDocumentsBoth.Text = "Ambos"
        Me.RadDocumentsBoth.UseVisualStyleBackColor = True
        '
        'ChkCreditNote
        '
        Me.ChkCreditNote.AutoSize = True
        Me.ChkCreditNote.Checked = True
        Me.ChkCreditNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCreditNote.Location = New System.Drawing.Point(106, 68)
        Me.ChkCreditNote.Name = "ChkCreditNote"
        Me.ChkCreditNote.Size = New System.Drawing.Size(146, 17)
        Me.ChkCreditNote.TabIndex = 13
        Me.ChkCreditNote.Text = "Notas Crédito/Débito"
        Me.ChkCreditNote.UseVisualStyleBackColor = True
        '
        'ChkInvoice
        '
        Me.ChkInvoice.AutoSize = True
        Me.ChkInvoice.Checked = True
        Me.ChkInvoice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkInvoice.Location = New System.Drawing.Point(6, 68)
        Me.ChkInvoice.Name = "ChkInvoice"
        Me.ChkInvoice.Size = New System.Drawing.Size(68, 17)
        Me.ChkInvoice.TabIndex = 12
        Me.ChkInvoice.Text = "Faturas"
        Me.ChkInvoice.UseVisualStyleBackColor = True
        '
        'GrpRows
        '
        Me.GrpRows.Controls.Add(Me.RadAllRows)
        Me.GrpRows.Controls.Add(Me.Rad1000Rows)
        Me.GrpRows.Controls.Add(Me.Rad500Rows)
        Me.GrpRows.Controls.Add(Me.Rad100Rows)
        Me.GrpRows.Enabled = False
        Me.GrpRows.Location = New System.Drawing.Point(722, 175)
        Me.GrpRows.Name = "GrpRows"
        Me.GrpRows.Size = New System.Drawing.Size(232, 42)
        Me.GrpRows.TabIndex = 17
        Me.GrpRows.TabStop = False
        Me.GrpRows.Text = "Registos"
        '
        'RadAllRows
        '
        Me.RadAllRows.AutoSize = True
        Me.RadAllRows.Location = New System.Drawing.Point(177, 19)
        Me.RadAllRows.Name = "RadAllRows"
        Me.RadAllRows.Size = New System.Drawing.Size(49, 17)
        Me.RadAllRows.TabIndex = 21
        Me.RadAllRows.Text = "Tudo"
        Me.RadAllRows.UseVisualStyleBackColor = True
        '
        'Rad1000Rows
        '
        Me.Rad1000Rows.AutoSize = True
        Me.Rad1000Rows.Location = New System.Drawing.Point(116, 19)
        Me.Rad1000Rows.Name = "Rad1000Rows"
        Me.Rad1000Rows.Size = New System.Drawing.Size(49, 17)
        Me.Rad1000Rows.TabIndex = 20
        Me.Rad1000Rows.Text = "1000"
        Me.Rad1000Rows.UseVisualStyleBackColor = True
        '
        'Rad500Rows
        '
        Me.Rad500Rows.AutoSize = True
        Me.Rad500Rows.Location = New System.Drawing.Point(61, 19)
        Me.Rad500Rows.Name = "Rad500Rows"
        Me.Rad500Rows.Size = New System.Drawing.Size(43, 17)
        Me.Rad500Rows.TabIndex = 19
        Me.Rad500Rows.Text = "500"
        Me.Rad500Rows.UseVisualStyleBackColor = True
        '
        'Rad100Rows
        '
        Me.Rad100Rows.AutoSize = True
        Me.Rad100Rows.Checked = True
        Me.Rad100Rows.Location = New System.Drawing.Point(6, 19)
        Me.Rad100Rows.Name = "Rad100Rows"
        Me.Rad100Rows.Size = New System.Drawing.Size(43, 17)
        Me.Rad100Rows.TabIndex = 18
        Me.Rad100Rows.TabStop = True
        Me.Rad100Rows.Text = "100"
        Me.Rad100Rows.UseVisualStyleBackColor = True
        '
        'GrpInterval
        '
        Me.GrpInterval.Controls.Add(Me.RadAllYears)
        Me.GrpInterval.Controls.Add(Me.Rad5Years)
        Me.GrpInterval.Controls.Add(Me.Rad2Years)
        Me.GrpInterval.Enabled = False
        Me.GrpInterval.Location = New System.Drawing.Point(722, 223)
        Me.GrpInterval.Name = "GrpInterval"
        Me.GrpInterval.Size = New System.Drawing.Size(232, 42)
        Me.GrpInterval.TabIndex = 22
        Me.GrpInterval.TabStop = False
        Me.GrpInterval.Text = "Intervalo"
        '
        'RadAllYears
        '
        Me.RadAllYears.AutoSize = True
        Me.RadAllYears.Location = New System.Drawing.Point(182, 19)
        Me.RadAllYears.Name = "RadAllYears"
        Me.RadAllYears.Size = New System.Drawing.Size(49, 17)
        Me.RadAllYears.TabIndex = 25
        Me.RadAllYears.Text = "Tudo"
        Me.RadAllYears.UseVisualStyleBackColor = True
        '
        'Rad5Years
        '
        Me.Rad5Years.AutoSize = True
        Me.Rad5Years.Location = New System.Drawing.Point(94, 19)
        Me.Rad5Years.Name = "Rad5Years"
        Me.Rad5Years.Size = New System.Drawing.Size(61, 17)
        Me.Rad5Years.TabIndex = 24
        Me.Rad5Years.Text = "5 Anos"
        Me.Rad5Years.UseVisualStyleBackColor = True
        '
        'Rad2Years
        '
        Me.Rad2Years.AutoSize = True
        Me.Rad2Years.Checked = True
        Me.Rad2Years.Location = New System.Drawing.Point(6, 19)
        Me.Rad2Years.Name = "Rad2Years"
        Me.Rad2Years.Size = New System.Drawing.Size(61, 17)
        Me.Rad2Years.TabIndex = 23
        Me.Rad2Years.TabStop = True
        Me.Rad2Years.Text = "2 Anos"
        Me.Rad2Years.UseVisualStyleBackColor = True
        '
        'BtnCustomer
        '
        Me.BtnCustomer.Enabled = False
        Me.BtnCustomer.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomer.Location = New System.Drawing.Point(921, 147)
        Me.BtnCustomer.Name = "BtnCustomer"
        Me.BtnCustomer.Size = New System.Drawing.Size(15, 23)
        Me.BtnCustomer.TabIndex = 6
        Me.BtnCustomer.TabStop = False
        Me.BtnCustomer.Text = "C"
        Me.BtnCustomer.UseVisualStyleBackColor = True
        '
        'BtnSupplier
        '
        Me.BtnSupplier.Enabled = False
        Me.BtnSupplier.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSupplier.Location = New System.Drawing.Point(939, 147)
        Me.BtnSupplier.Name = "BtnSupplier"
        Me.BtnSupplier.Size = New System.Drawing.Size(15, 23)
        Me.BtnSupplier.TabIndex = 7
        Me.BtnSupplier.TabStop = False
        Me.BtnSupplier.Text = "F"
        Me.BtnSupplier.UseVisualStyleBackColor = True
        '
        'BtnProduct1
        '
        Me.BtnProduct1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProduct1.Location = New System.Drawing.Point(921, 17)
        Me.BtnProduct1.Name = "BtnProduct1"
        Me.BtnProduct1.Size = New System.Drawing.Size(33, 23)
        Me.BtnProduct1.TabIndex = 3
        Me.BtnProduct1.TabStop = False
        Me.BtnProduct1.Text = "P"
        Me.BtnProduct1.UseVisualStyleBackColor = True
        '
        'LblEntity
        '
        Me.LblEntity.AutoSize = True
        Me.LblEntity.Location = New System.Drawing.Point(6, 152)
        Me.LblEntity.Name = "LblEntity"
        Me.LblEntity.Size = New System.Drawing.Size(55, 13)
        Me.LblEntity.TabIndex = 4
        Me.LblEntity.Text = "Entidade"
        '
        'TxtEntity
        '
        Me.TxtEntity.Enabled = False
        Me.TxtEntity.Location = New System.Drawing.Point(79, 149)
        Me.TxtEntity.Name = "TxtEntity"
        Me.TxtEntity.Size = New System.Drawing.Size(836, 20)
        Me.TxtEntity.TabIndex = 5
        '
        'LblProduct1
        '
        Me.LblProduct1.AutoSize = True
        Me.LblProduct1.Location = New System.Drawing.Point(6, 22)
        Me.LblProduct1.Name = "LblProduct1"
        Me.LblProduct1.Size = New System.Drawing.Size(49, 13)
        Me.LblProduct1.TabIndex = 1
        Me.LblProduct1.Text = "Produto"
        '
        'TxtProduct1
        '
        Me.TxtProduct1.Location = New System.Drawing.Point(79, 19)
        Me.TxtProduct1.Name = "TxtProduct1"
        Me.TxtProduct1.Size = New System.Drawing.Size(836, 20)
        Me.TxtProduct1.TabIndex = 2
        '
        'DgvData
        '
        Me.DgvData.AllowUserToAddRows = False
        Me.DgvData.AllowUserToDeleteRows = False
        Me.DgvData.AllowUserToResizeColumns = False
        Me.DgvData.AllowUserToResizeRows = False
        Me.DgvData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcLineID, Me.DgcDescription, Me.DgcDocumentCode, Me.DgcEntity, Me.DgcIssueDate, Me.DgcLineCode, Me.DgcQuantity, Me.DgcWidth, Me.DgcHeight, Me.DgcArea, Me.DgcUnitPrice, Me.DgcDiscounts, Me.DgcTotal})
        Me.DgvData.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvData.Enabled = False
        Me.DgvData.Location = New System.Drawing.Point(12, 288)
        Me.DgvData.MultiSelect = False
        Me.DgvData.Name = "DgvData"
        Me.DgvData.ReadOnly = True
        Me.DgvData.RowHeadersVisible = False
        Me.DgvData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvData.Size = New System.Drawing.Size(960, 241)
        Me.DgvData.TabIndex = 26
        '
        'DgcLineID
        '
        Me.DgcLineID.DataPropertyName = "ID"
        Me.DgcLineID.HeaderText = "ID"
        Me.DgcLineID.Name = "DgcLineID"
        Me.DgcLineID.ReadOnly = True
        Me.DgcLineID.Visible = False
        '
        'DgcDescription
        '
        Me.DgcDescription.DataPropertyName = "Description"
        Me.DgcDescription.HeaderText = "Description"
        Me.DgcDescription.Name = "DgcDescription"
        Me.DgcDescription.ReadOnly = True
        Me.DgcDescription.Visible = False
        '
        'DgcDocumentCode
        '
        Me.DgcDocumentCode.DataPropertyName = "DocumentCode"
        Me.DgcDocumentCode.HeaderText = "Documento"
        Me.DgcDocumentCode.Name = "DgcDocumentCode"
        Me.DgcDocumentCode.ReadOnly = True
        Me.DgcDocumentCode.Width = 85
        '
        'DgcEntity
        '
        Me.DgcEntity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcEntity.DataPropertyName = "Entity"
        Me.DgcEntity.HeaderText = "Entidade"
        Me.DgcEntity.Name = "DgcEntity"
        Me.DgcEntity.ReadOnly = True
        '
        'DgcIssueDate
        '
        Me.DgcIssueDate.DataPropertyName = "DocumentIssueDate"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgcIssueDate.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgcIssueDate.HeaderText = "Emissão"
        Me.DgcIssueDate.Name = "DgcIssueDate"
        Me.DgcIssueDate.ReadOnly = True
        Me.DgcIssueDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcIssueDate.Width = 85
        '
        'DgcLineCode
        '
        Me.DgcLineCode.DataPropertyName = "LineCode"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcLineCode.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgcLineCode.HeaderText = "#"
        Me.DgcLineCode.Name = "DgcLineCode"
        Me.DgcLineCode.ReadOnly = True
        Me.DgcLineCode.Width = 30
        '
        'DgcQuantity
        '
        Me.DgcQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcQuantity.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgcQuantity.HeaderText = "Quantidade"
        Me.DgcQuantity.Name = "DgcQuantity"
        Me.DgcQuantity.ReadOnly = True
        Me.DgcQuantity.Width = 75
        '
        'DgcWidth
        '
        Me.DgcWidth.DataPropertyName = "Width"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcWidth.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgcWidth.HeaderText = "Largura"
        Me.DgcWidth.Name = "DgcWidth"
        Me.DgcWidth.ReadOnly = True
        Me.DgcWidth.Width = 60
        '
        'DgcHeight
        '
        Me.DgcHeight.DataPropertyName = "Height"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcHeight.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgcHeight.HeaderText = "Altura"
        Me.DgcHeight.Name = "DgcHeight"
        Me.DgcHeight.ReadOnly = True
        Me.DgcHeight.Width = 60
        '
        'DgcArea
        '
        Me.DgcArea.DataPropertyName = "Area"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcArea.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgcArea.HeaderText = "Área"
        Me.DgcArea.Name = "DgcArea"
        Me.DgcArea.ReadOnly = True
        Me.DgcArea.Width = 60
        '
        'DgcUnitPrice
        '
        Me.DgcUnitPrice.DataPropertyName = "UnitPrice"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcUnitPrice.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgcUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcUnitPrice.Name = "DgcUnitPrice"
        Me.DgcUnitPrice.ReadOnly = True
        Me.DgcUnitPrice.Width = 115
        '
        'DgcDiscounts
        '
        Me.DgcDiscounts.DataPropertyName = "Discount"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDiscounts.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgcDiscounts.HeaderText = "Descontos"
        Me.DgcDiscounts.Name = "DgcDiscounts"
        Me.DgcDiscounts.ReadOnly = True
        Me.DgcDiscounts.Width = 70
        '
        'DgcTotal
        '
        Me.DgcTotal.DataPropertyName = "Total"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTotal.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgcTotal.HeaderText = "Total"
        Me.DgcTotal.Name = "DgcTotal"
        Me.DgcTotal.ReadOnly = True
        Me.DgcTotal.Width = 115
        '
        'LblDescription
        '
        Me.LblDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDescription.Location = New System.Drawing.Point(12, 532)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(960, 20)
        Me.LblDescription.TabIndex = 27
        '
        'FrmCheckingAccountProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.LblDescription)
        Me.Controls.Add(Me.DgvData)
        Me.Controls.Add(Me.GrpFilter)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "FrmCheckingAccountProduct"
        Me.Text = "Conta Corrente de Produto"
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpFilter.PerformLayout()
        Me.GrpDocumentType.ResumeLayout(False)
        Me.GrpDocumentType.PerformLayout()
        Me.GrpRows.ResumeLayout(False)
        Me.GrpRows.PerformLayout()
        Me.GrpInterval.ResumeLayout(False)
        Me.GrpInterval.PerformLayout()
        CType(Me.DgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents TxtProduct1 As System.Windows.Forms.TextBox
    Friend WithEvents LblEntity As System.Windows.Forms.Label
    Friend WithEvents TxtEntity As System.Windows.Forms.TextBox
    Friend WithEvents LblProduct1 As System.Windows.Forms.Label
    Friend WithEvents BtnCustomer As System.Windows.Forms.Button
    Friend WithEvents BtnSupplier As System.Windows.Forms.Button
    Friend WithEvents BtnProduct1 As System.Windows.Forms.Button
    Friend WithEvents ChkBudget As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOrder As System.Windows.Forms.CheckBox
    Friend WithEvents ChkShippingGuide As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCreditNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents GrpInterval As System.Windows.Forms.GroupBox
    Friend WithEvents RadAllYears As System.Windows.Forms.RadioButton
    Friend WithEvents Rad5Years As System.Windows.Forms.RadioButton
    Friend WithEvents Rad2Years As System.Windows.Forms.RadioButton
    Friend WithEvents GrpRows As System.Windows.Forms.GroupBox
    Friend WithEvents RadAllRows As System.Windows.Forms.RadioButton
    Friend WithEvents Rad1000Rows As System.Windows.Forms.RadioButton
    Friend WithEvents Rad500Rows As System.Windows.Forms.RadioButton
    Friend WithEvents Rad100Rows As System.Windows.Forms.RadioButton
    Friend WithEvents DgvData As System.Windows.Forms.DataGridView
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents GrpDocumentType As System.Windows.Forms.GroupBox
    Friend WithEvents RadDocumentsSupplier As System.Windows.Forms.RadioButton
    Friend WithEvents RadDocumentsCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents RadDocumentsBoth As System.Windows.Forms.RadioButton
    Friend WithEvents DgcLineID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcDocumentCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcEntity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcIssueDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcLineCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcUnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcDiscounts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnProduct5 As System.Windows.Forms.Button
    Friend WithEvents LblProduct5 As System.Windows.Forms.Label
    Friend WithEvents TxtProduct5 As System.Windows.Forms.TextBox
    Friend WithEvents BtnProduct4 As System.Windows.Forms.Button
    Friend WithEvents LblProduct4 As System.Windows.Forms.Label
    Friend WithEvents TxtProduct4 As System.Windows.Forms.TextBox
    Friend WithEvents BtnProduct3 As System.Windows.Forms.Button
    Friend WithEvents LblProduct3 As System.Windows.Forms.Label
    Friend WithEvents TxtProduct3 As System.Windows.Forms.TextBox
    Friend WithEvents BtnProduct2 As System.Windows.Forms.Button
    Friend WithEvents LblProduct2 As System.Windows.Forms.Label
    Friend WithEvents TxtProduct2 As System.Windows.Forms.TextBox
End Class
