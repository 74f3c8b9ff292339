Partial Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    'NOTA: A ordem de acções abaixo é necessária para o Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle104 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle105 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle106 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DgvSupplierReturnGuides.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DgvSupplierReturnGuides.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSupplierReturnGuides.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcSupplierReturnGuidesCode, Me.DgcSupplierReturnGuidesMovementStatus, Me.DgcSupplierReturnGuidesInvoiceDate, Me.DgcSupplierReturnGuidesSupplierId, Me.DgcSupplierReturnGuidesCustomerName, Me.DgcSupplierReturnGuidesTaxPayable, Me.DgcSupplierReturnGuidesNetTotal, Me.DgcSupplierReturnGuidesGrossTotal})
        Me.DgvSupplierReturnGuides.Location = New System.Drawing.Point(8, 33)
        Me.DgvSupplierReturnGuides.Name = "DgvSupplierReturnGuides"
        Me.DgvSupplierReturnGuides.ReadOnly = True
        Me.DgvSupplierReturnGuides.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSupplierReturnGuides.Size = New System.Drawing.Size(1202, 291)
        Me.DgvSupplierReturnGuides.TabIndex = 3
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcSupplierReturnGuidesCode, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle73
        Me.DgcSupplierReturnGuidesCode.HeaderText = "Documento"
        Me.DgcSupplierReturnGuidesCode.Name = "DgcSupplierReturnGuidesCode"
        Me.DgcSupplierReturnGuidesCode.ReadOnly = True
        Me.DgcSupplierReturnGuidesMovementStatus.HeaderText = "Estado"
        Me.DgcSupplierReturnGuidesMovementStatus.Name = "DgcSupplierReturnGuidesMovementStatus"
        Me.DgcSupplierReturnGuidesMovementStatus.ReadOnly = True
        Me.DgcSupplierReturnGuidesMovementStatus.Width = 50
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcSupplierReturnGuidesInvoiceDate, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle74
        Me.DgcSupplierReturnGuidesInvoiceDate.HeaderText = "Data"
        Me.DgcSupplierReturnGuidesInvoiceDate.Name = "DgcSupplierReturnGuidesInvoiceDate"
        Me.DgcSupplierReturnGuidesInvoiceDate.ReadOnly = True
        Me.DgcSupplierReturnGuidesInvoiceDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcSupplierReturnGuidesSupplierId, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle75
        Me.DgcSupplierReturnGuidesSupplierId.HeaderText = "Fornecedor"
        Me.DgcSupplierReturnGuidesSupplierId.Name = "DgcSupplierReturnGuidesSupplierId"
        Me.DgcSupplierReturnGuidesSupplierId.ReadOnly = True
        Me.DgcSupplierReturnGuidesSupplierId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcSupplierReturnGuidesSupplierId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcSupplierReturnGuidesSupplierId.Width = 75
        Me.DgcSupplierReturnGuidesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcSupplierReturnGuidesCustomerName, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle76
        Me.DgcSupplierReturnGuidesCustomerName.HeaderText = "Nome"
        Me.DgcSupplierReturnGuidesCustomerName.Name = "DgcSupplierReturnGuidesCustomerName"
        Me.DgcSupplierReturnGuidesCustomerName.ReadOnly = True
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcSupplierReturnGuidesTaxPayable, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle77
        Me.DgcSupplierReturnGuidesTaxPayable.HeaderText = "Imposto"
        Me.DgcSupplierReturnGuidesTaxPayable.Name = "DgcSupplierReturnGuidesTaxPayable"
        Me.DgcSupplierReturnGuidesTaxPayable.ReadOnly = True
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcSupplierReturnGuidesNetTotal, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle78
        Me.DgcSupplierReturnGuidesNetTotal.HeaderText = "Valor"
        Me.DgcSupplierReturnGuidesNetTotal.Name = "DgcSupplierReturnGuidesNetTotal"
        Me.DgcSupplierReturnGuidesNetTotal.ReadOnly = True
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcSupplierReturnGuidesGrossTotal, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle79
        Me.DgcSupplierReturnGuidesGrossTotal.HeaderText = "Total"
        Me.DgcSupplierReturnGuidesGrossTotal.Name = "DgcSupplierReturnGuidesGrossTotal"
        Me.DgcSupplierReturnGuidesGrossTotal.ReadOnly = True
        '
        'TbpClientReturnGuides
        '
        Me.TbpClientReturnGuides.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TbpClientReturnGuides.Controls.Add(Me.LblClientReturnGuides)
        Me.TbpClientReturnGuides.Controls.Add(Me.LblClientReturnGuidesCount)
        Me.TbpClientReturnGuides.Controls.Add(Me.TxtClientReturnGuidesCount)
        Me.TbpClientReturnGuides.Controls.Add(Me.DgvClientReturnGuidesLines)
        Me.TbpClientReturnGuides.Controls.Add(Me.DgvClientReturnGuides)
        Me.TbpClientReturnGuides.Location = New System.Drawing.Point(4, 22)
        Me.TbpClientReturnGuides.Name = "TbpClientReturnGuides"
        Me.TbpClientReturnGuides.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpClientReturnGuides.Size = New System.Drawing.Size(1213, 544)
        Me.TbpClientReturnGuides.TabIndex = 10
        Me.TbpClientReturnGuides.Text = "GD. Guias Devolução Cliente"
        '
        'LblClientReturnGuides
        '
        Me.LblClientReturnGuides.AutoSize = True
        Me.LblClientReturnGuides.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClientReturnGuides.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblClientReturnGuides.Location = New System.Drawing.Point(5, 6)
        Me.LblClientReturnGuides.Name = "LblClientReturnGuides"
        Me.LblClientReturnGuides.Size = New System.Drawing.Size(159, 15)
        Me.LblClientReturnGuides.TabIndex = 83
        Me.LblClientReturnGuides.Text = "GD. Guias Devolução Cliente"
        '
        'LblClientReturnGuidesCount
        '
        Me.LblClientReturnGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblClientReturnGuidesCount.AutoSize = True
        Me.LblClientReturnGuidesCount.Location = New System.Drawing.Point(1137, 9)
        Me.LblClientReturnGuidesCount.Name = "LblClientReturnGuidesCount"
        Me.LblClientReturnGuidesCount.Size = New System.Drawing.Size(12, 13)
        Me.LblClientReturnGuidesCount.TabIndex = 82
        Me.LblClientReturnGuidesCount.Text = "#"
        '
        'TxtClientReturnGuidesCount
        '
        Me.TxtClientReturnGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtClientReturnGuidesCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtClientReturnGuidesCount.Location = New System.Drawing.Point(1157, 5)
        Me.TxtClientReturnGuidesCount.Name = "TxtClientReturnGuidesCount"
        Me.TxtClientReturnGuidesCount.ReadOnly = True
        Me.TxtClientReturnGuidesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtClientReturnGuidesCount.TabIndex = 81
        Me.TxtClientReturnGuidesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvClientReturnGuidesLines
        '
        Me.DgvClientReturnGuidesLines.AllowUserToAddRows = False
        Me.DgvClientReturnGuidesLines.AllowUserToDeleteRows = False
        Me.DgvClientReturnGuidesLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvClientReturnGuidesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvClientReturnGuidesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcClientReturnGuideLinesLineNumber, Me.DgcClientReturnGuideLinesProductCode, Me.DgcClientReturnGuideLinesDescription, Me.DgcClientReturnGuideLinesQuantity, Me.DgcClientReturnGuideLinesUnitOfMeasure, Me.DgcClientReturnGuideLinesUnitPrice, Me.DgcClientReturnGuideLinesValue, Me.DgcClientReturnGuideLinesVAT})
        Me.DgvClientReturnGuidesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvClientReturnGuidesLines.Name = "DgvClientReturnGuidesLines"
        Me.DgvClientReturnGuidesLines.ReadOnly = True
        Me.DgvClientReturnGuidesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvClientReturnGuidesLines.Size = New System.Drawing.Size(1202, 211)
        Me.DgvClientReturnGuidesLines.TabIndex = 6
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuideLinesLineNumber, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle80
        Me.DgcClientReturnGuideLinesLineNumber.HeaderText = "Linha"
        Me.DgcClientReturnGuideLinesLineNumber.Name = "DgcClientReturnGuideLinesLineNumber"
        Me.DgcClientReturnGuideLinesLineNumber.ReadOnly = True
        Me.DgcClientReturnGuideLinesLineNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcClientReturnGuideLinesLineNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcClientReturnGuideLinesLineNumber.Width = 40
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcClientReturnGuideLinesProductCode, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle81
        Me.DgcClientReturnGuideLinesProductCode.HeaderText = "Produto"
        Me.DgcClientReturnGuideLinesProductCode.Name = "DgcClientReturnGuideLinesProductCode"
        Me.DgcClientReturnGuideLinesProductCode.ReadOnly = True
        Me.DgcClientReturnGuideLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcClientReturnGuideLinesDescription, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle82
        Me.DgcClientReturnGuideLinesDescription.HeaderText = "Descrição"
        Me.DgcClientReturnGuideLinesDescription.Name = "DgcClientReturnGuideLinesDescription"
        Me.DgcClientReturnGuideLinesDescription.ReadOnly = True
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuideLinesQuantity, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle83
        Me.DgcClientReturnGuideLinesQuantity.HeaderText = "Quantidade"
        Me.DgcClientReturnGuideLinesQuantity.Name = "DgcClientReturnGuideLinesQuantity"
        Me.DgcClientReturnGuideLinesQuantity.ReadOnly = True
        Me.DgcClientReturnGuideLinesQuantity.Width = 75
        Me.DgcClientReturnGuideLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcClientReturnGuideLinesUnitOfMeasure.Name = "DgcClientReturnGuideLinesUnitOfMeasure"
        Me.DgcClientReturnGuideLinesUnitOfMeasure.ReadOnly = True
        Me.DgcClientReturnGuideLinesUnitOfMeasure.Visible = False
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuideLinesUnitPrice, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle84
        Me.DgcClientReturnGuideLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcClientReturnGuideLinesUnitPrice.Name = "DgcClientReturnGuideLinesUnitPrice"
        Me.DgcClientReturnGuideLinesUnitPrice.ReadOnly = True
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuideLinesValue, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle85
        Me.DgcClientReturnGuideLinesValue.HeaderText = "Valor"
        Me.DgcClientReturnGuideLinesValue.Name = "DgcClientReturnGuideLinesValue"
        Me.DgcClientReturnGuideLinesValue.ReadOnly = True
        Me.DgcClientReturnGuideLinesValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuideLinesVAT, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle86
        Me.DgcClientReturnGuideLinesVAT.HeaderText = "IVA"
        Me.DgcClientReturnGuideLinesVAT.Name = "DgcClientReturnGuideLinesVAT"
        Me.DgcClientReturnGuideLinesVAT.ReadOnly = True
        Me.DgcClientReturnGuideLinesVAT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcClientReturnGuideLinesVAT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcClientReturnGuideLinesVAT.Width = 75
        '
        'DgvClientReturnGuides
        '
        Me.DgvClientReturnGuides.AllowUserToAddRows = False
        Me.DgvClientReturnGuides.AllowUserToDeleteRows = False
        Me.DgvClientReturnGuides.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DgvClientReturnGuides.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvClientReturnGuides.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcClientReturnGuidesCode, Me.DgcClientReturnGuidesMovementStatus, Me.DgcClientReturnGuidesInvoiceDate, Me.DgcClientReturnGuidesCustomerId, Me.DgcClientReturnGuidesCustomerName, Me.DgcClientReturnGuidesTaxPayable, Me.DgcClientReturnGuidesNetTotal, Me.DgcClientReturnGuidesGrossTotal})
        Me.DgvClientReturnGuides.Location = New System.Drawing.Point(8, 33)
        Me.DgvClientReturnGuides.Name = "DgvClientReturnGuides"
        Me.DgvClientReturnGuides.ReadOnly = True
        Me.DgvClientReturnGuides.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvClientReturnGuides.Size = New System.Drawing.Size(1202, 288)
        Me.DgvClientReturnGuides.TabIndex = 4
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcClientReturnGuidesCode, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle87
        Me.DgcClientReturnGuidesCode.HeaderText = "Documento"
        Me.DgcClientReturnGuidesCode.Name = "DgcClientReturnGuidesCode"
        Me.DgcClientReturnGuidesCode.ReadOnly = True
        Me.DgcClientReturnGuidesMovementStatus.HeaderText = "Estado"
        Me.DgcClientReturnGuidesMovementStatus.Name = "DgcClientReturnGuidesMovementStatus"
        Me.DgcClientReturnGuidesMovementStatus.ReadOnly = True
        Me.DgcClientReturnGuidesMovementStatus.Width = 50
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuidesInvoiceDate, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle88
        Me.DgcClientReturnGuidesInvoiceDate.HeaderText = "Data"
        Me.DgcClientReturnGuidesInvoiceDate.Name = "DgcClientReturnGuidesInvoiceDate"
        Me.DgcClientReturnGuidesInvoiceDate.ReadOnly = True
        Me.DgcClientReturnGuidesInvoiceDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuidesCustomerId, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle89
        Me.DgcClientReturnGuidesCustomerId.HeaderText = "Cliente"
        Me.DgcClientReturnGuidesCustomerId.Name = "DgcClientReturnGuidesCustomerId"
        Me.DgcClientReturnGuidesCustomerId.ReadOnly = True
        Me.DgcClientReturnGuidesCustomerId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcClientReturnGuidesCustomerId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcClientReturnGuidesCustomerId.Width = 75
        Me.DgcClientReturnGuidesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcClientReturnGuidesCustomerName, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle90
        Me.DgcClientReturnGuidesCustomerName.HeaderText = "Nome"
        Me.DgcClientReturnGuidesCustomerName.Name = "DgcClientReturnGuidesCustomerName"
        Me.DgcClientReturnGuidesCustomerName.ReadOnly = True
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuidesTaxPayable, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle91
        Me.DgcClientReturnGuidesTaxPayable.HeaderText = "Imposto"
        Me.DgcClientReturnGuidesTaxPayable.Name = "DgcClientReturnGuidesTaxPayable"
        Me.DgcClientReturnGuidesTaxPayable.ReadOnly = True
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuidesNetTotal, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle92
        Me.DgcClientReturnGuidesNetTotal.HeaderText = "Valor"
        Me.DgcClientReturnGuidesNetTotal.Name = "DgcClientReturnGuidesNetTotal"
        Me.DgcClientReturnGuidesNetTotal.ReadOnly = True
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcClientReturnGuidesGrossTotal, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle93
        Me.DgcClientReturnGuidesGrossTotal.HeaderText = "Total"
        Me.DgcClientReturnGuidesGrossTotal.Name = "DgcClientReturnGuidesGrossTotal"
        Me.DgcClientReturnGuidesGrossTotal.ReadOnly = True
        '
        'TbpOwnAssets
        '
        Me.TbpOwnAssets.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TbpOwnAssets.Controls.Add(Me.LblOwnAssets)
        Me.TbpOwnAssets.Controls.Add(Me.LblOwnAssetsCount)
        Me.TbpOwnAssets.Controls.Add(Me.TxtOwnAssetsCount)
        Me.TbpOwnAssets.Controls.Add(Me.DgvOwnAssetsLines)
        Me.TbpOwnAssets.Controls.Add(Me.DgvOwnAssets)
        Me.TbpOwnAssets.Location = New System.Drawing.Point(4, 22)
        Me.TbpOwnAssets.Name = "TbpOwnAssets"
        Me.TbpOwnAssets.Size = New System.Drawing.Size(1213, 544)
        Me.TbpOwnAssets.TabIndex = 9
        Me.TbpOwnAssets.Text = "GA. Guia Movimentação Ativos Próprios"
        '
        'LblOwnAssets
        '
        Me.LblOwnAssets.AutoSize = True
        Me.LblOwnAssets.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnAssets.ForeColor = System.Drawing.Color.Black
        Me.LblOwnAssets.Location = New System.Drawing.Point(5, 6)
        Me.LblOwnAssets.Name = "LblOwnAssets"
        Me.LblOwnAssets.Size = New System.Drawing.Size(223, 15)
        Me.LblOwnAssets.TabIndex = 83
        Me.LblOwnAssets.Text = "GA. Guia Movimentação Ativos Próprios"
        '
        'LblOwnAssetsCount
        '
        Me.LblOwnAssetsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnAssetsCount.AutoSize = True
        Me.LblOwnAssetsCount.Location = New System.Drawing.Point(1137, 9)
        Me.LblOwnAssetsCount.Name = "LblOwnAssetsCount"
        Me.LblOwnAssetsCount.Size = New System.Drawing.Size(12, 13)
        Me.LblOwnAssetsCount.TabIndex = 82
        Me.LblOwnAssetsCount.Text = "#"
        '
        'TxtOwnAssetsCount
        '
        Me.TxtOwnAssetsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOwnAssetsCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtOwnAssetsCount.Location = New System.Drawing.Point(1157, 6)
        Me.TxtOwnAssetsCount.Name = "TxtOwnAssetsCount"
        Me.TxtOwnAssetsCount.ReadOnly = True
        Me.TxtOwnAssetsCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtOwnAssetsCount.TabIndex = 81
        Me.TxtOwnAssetsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvOwnAssetsLines
        '
        Me.DgvOwnAssetsLines.AllowUserToAddRows = False
        Me.DgvOwnAssetsLines.AllowUserToDeleteRows = False
        Me.DgvOwnAssetsLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvOwnAssetsLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOwnAssetsLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcOwnAssetLinesLineNumber, Me.DgcOwnAssetLinesProductCode, Me.DgcOwnAssetLinesDescription, Me.DgcOwnAssetLinesQuantity, Me.DgcOwnAssetLinesUnitOfMeasure, Me.DgcOwnAssetLinesUnitPrice, Me.DgcOwnAssetLinesValue, Me.DgcOwnAssetLinesVAT})
        Me.DgvOwnAssetsLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvOwnAssetsLines.Name = "DgvOwnAssetsLines"
        Me.DgvOwnAssetsLines.ReadOnly = True
        Me.DgvOwnAssetsLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOwnAssetsLines.Size = New System.Drawing.Size(1202, 211)
        Me.DgvOwnAssetsLines.TabIndex = 9
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetLinesLineNumber, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle94
        Me.DgcOwnAssetLinesLineNumber.HeaderText = "Linha"
        Me.DgcOwnAssetLinesLineNumber.Name = "DgcOwnAssetLinesLineNumber"
        Me.DgcOwnAssetLinesLineNumber.ReadOnly = True
        Me.DgcOwnAssetLinesLineNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcOwnAssetLinesLineNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcOwnAssetLinesLineNumber.Width = 40
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcOwnAssetLinesProductCode, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle95
        Me.DgcOwnAssetLinesProductCode.HeaderText = "Produto"
        Me.DgcOwnAssetLinesProductCode.Name = "DgcOwnAssetLinesProductCode"
        Me.DgcOwnAssetLinesProductCode.ReadOnly = True
        Me.DgcOwnAssetLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcOwnAssetLinesDescription, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle96
        Me.DgcOwnAssetLinesDescription.HeaderText = "Descrição"
        Me.DgcOwnAssetLinesDescription.Name = "DgcOwnAssetLinesDescription"
        Me.DgcOwnAssetLinesDescription.ReadOnly = True
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetLinesQuantity, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle97
        Me.DgcOwnAssetLinesQuantity.HeaderText = "Quantidade"
        Me.DgcOwnAssetLinesQuantity.Name = "DgcOwnAssetLinesQuantity"
        Me.DgcOwnAssetLinesQuantity.ReadOnly = True
        Me.DgcOwnAssetLinesQuantity.Width = 75
        Me.DgcOwnAssetLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcOwnAssetLinesUnitOfMeasure.Name = "DgcOwnAssetLinesUnitOfMeasure"
        Me.DgcOwnAssetLinesUnitOfMeasure.ReadOnly = True
        Me.DgcOwnAssetLinesUnitOfMeasure.Visible = False
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetLinesUnitPrice, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle98
        Me.DgcOwnAssetLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcOwnAssetLinesUnitPrice.Name = "DgcOwnAssetLinesUnitPrice"
        Me.DgcOwnAssetLinesUnitPrice.ReadOnly = True
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetLinesValue, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle99
        Me.DgcOwnAssetLinesValue.HeaderText = "Valor"
        Me.DgcOwnAssetLinesValue.Name = "DgcOwnAssetLinesValue"
        Me.DgcOwnAssetLinesValue.ReadOnly = True
        Me.DgcOwnAssetLinesValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetLinesVAT, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle100
        Me.DgcOwnAssetLinesVAT.HeaderText = "IVA"
        Me.DgcOwnAssetLinesVAT.Name = "DgcOwnAssetLinesVAT"
        Me.DgcOwnAssetLinesVAT.ReadOnly = True
        Me.DgcOwnAssetLinesVAT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcOwnAssetLinesVAT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcOwnAssetLinesVAT.Width = 75
        '
        'DgvOwnAssets
        '
        Me.DgvOwnAssets.AllowUserToAddRows = False
        Me.DgvOwnAssets.AllowUserToDeleteRows = False
        Me.DgvOwnAssets.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DgvOwnAssets.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOwnAssets.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcOwnAssetsCode, Me.DgcOwnAssetsMovementStatus, Me.DgcOwnAssetsInvoiceDate, Me.DgcOwnAssetsEntityId, Me.DgcOwnAssetsCustomerName, Me.DgcOwnAssetsTaxPayable, Me.DgcOwnAssetsNetTotal, Me.DgcOwnAssetsGrossTotal})
        Me.DgvOwnAssets.Location = New System.Drawing.Point(8, 33)
        Me.DgvOwnAssets.Name = "DgvOwnAssets"
        Me.DgvOwnAssets.ReadOnly = True
        Me.DgvOwnAssets.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOwnAssets.Size = New System.Drawing.Size(1202, 291)
        Me.DgvOwnAssets.TabIndex = 7
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcOwnAssetsCode, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle101
        Me.DgcOwnAssetsCode.HeaderText = "Documento"
        Me.DgcOwnAssetsCode.Name = "DgcOwnAssetsCode"
        Me.DgcOwnAssetsCode.ReadOnly = True
        Me.DgcOwnAssetsMovementStatus.HeaderText = "Estado"
        Me.DgcOwnAssetsMovementStatus.Name = "DgcOwnAssetsMovementStatus"
        Me.DgcOwnAssetsMovementStatus.ReadOnly = True
        Me.DgcOwnAssetsMovementStatus.Width = 50
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetsInvoiceDate, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle102
        Me.DgcOwnAssetsInvoiceDate.HeaderText = "Data"
        Me.DgcOwnAssetsInvoiceDate.Name = "DgcOwnAssetsInvoiceDate"
        Me.DgcOwnAssetsInvoiceDate.ReadOnly = True
        Me.DgcOwnAssetsInvoiceDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetsEntityId, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle103
        Me.DgcOwnAssetsEntityId.HeaderText = "Entidade"
        Me.DgcOwnAssetsEntityId.Name = "DgcOwnAssetsEntityId"
        Me.DgcOwnAssetsEntityId.ReadOnly = True
        Me.DgcOwnAssetsEntityId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcOwnAssetsEntityId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcOwnAssetsEntityId.Width = 75
        Me.DgcOwnAssetsCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle104.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcOwnAssetsCustomerName, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle104
        Me.DgcOwnAssetsCustomerName.HeaderText = "Nome"
        Me.DgcOwnAssetsCustomerName.Name = "DgcOwnAssetsCustomerName"
        Me.DgcOwnAssetsCustomerName.ReadOnly = True
        DataGridViewCellStyle105.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetsTaxPayable, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle105
        Me.DgcOwnAssetsTaxPayable.HeaderText = "Imposto"
        Me.DgcOwnAssetsTaxPayable.Name = "DgcOwnAssetsTaxPayable"
        Me.DgcOwnAssetsTaxPayable.ReadOnly = True
        DataGridViewCellStyle106.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetsNetTotal, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle106
        Me.DgcOwnAssetsNetTotal.HeaderText = "Valor"
        Me.DgcOwnAssetsNetTotal.Name = "DgcOwnAssetsNetTotal"
        Me.DgcOwnAssetsNetTotal.ReadOnly = True
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcOwnAssetsGrossTotal, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle107
        Me.DgcOwnAssetsGrossTotal.HeaderText = "Total"
        Me.DgcOwnAssetsGrossTotal.Name = "DgcOwnAssetsGrossTotal"
        Me.DgcOwnAssetsGrossTotal.ReadOnly = True
        '
        'TbpWorkingDocuments
        '
        Me.TbpWorkingDocuments.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TbpWorkingDocuments.Controls.Add(Me.LblWorkingDocuments)
        Me.TbpWorkingDocuments.Controls.Add(Me.LblWorkingDocumentsCount)
        Me.TbpWorkingDocuments.Controls.Add(Me.TxtWorkingDocumentsCount)
        Me.TbpWorkingDocuments.Controls.Add(Me.LblWorkingDocumentsTotalCredit)
        Me.TbpWorkingDocuments.Controls.Add(Me.TxtWorkingDocumentsTotalCredit)
        Me.TbpWorkingDocuments.Controls.Add(Me.LblWorkingDocumentsTotalDebit)
        Me.TbpWorkingDocuments.Controls.Add(Me.TxtWorkingDocumentsTotalDebit)
        Me.TbpWorkingDocuments.Controls.Add(Me.TbcDataWorkingDocuments)
        Me.TbpWorkingDocuments.Location = New System.Drawing.Point(4, 22)
        Me.TbpWorkingDocuments.Name = "TbpWorkingDocuments"
        Me.TbpWorkingDocuments.Size = New System.Drawing.Size(1232, 606)
        Me.TbpWorkingDocuments.TabIndex = 22
        Me.TbpWorkingDocuments.Text = "4.3 Documentos Conferência Mercadorias"
        '
        'LblWorkingDocuments
        '
        Me.LblWorkingDocuments.AutoSize = True
        Me.LblWorkingDocuments.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWorkingDocuments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblWorkingDocuments.Location = New System.Drawing.Point(8, 6)
        Me.LblWorkingDocuments.Name = "LblWorkingDocuments"
        Me.LblWorkingDocuments.Size = New System.Drawing.Size(293, 19)
        Me.LblWorkingDocuments.TabIndex = 80
        Me.LblWorkingDocuments.Text = "4.3 Documentos Conferência Mercadorias"
        '
        'LblWorkingDocumentsCount
        '
        Me.LblWorkingDocumentsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWorkingDocumentsCount.AutoSize = True
        Me.LblWorkingDocumentsCount.Location = New System.Drawing.Point(853, 9)
        Me.LblWorkingDocumentsCount.Name = "LblWorkingDocumentsCount"
        Me.LblWorkingDocumentsCount.Size = New System.Drawing.Size(12, 13)
        Me.LblWorkingDocumentsCount.TabIndex = 79
        Me.LblWorkingDocumentsCount.Text = "#"
        '
        'TxtWorkingDocumentsCount
        '
        Me.TxtWorkingDocumentsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtWorkingDocumentsCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtWorkingDocumentsCount.Location = New System.Drawing.Point(873, 6)
        Me.TxtWorkingDocumentsCount.Name = "TxtWorkingDocumentsCount"
        Me.TxtWorkingDocumentsCount.ReadOnly = True
        Me.TxtWorkingDocumentsCount.Size = New System.Drawing.Size(50, 21)
        Me.TxtWorkingDocumentsCount.TabIndex = 78
        Me.TxtWorkingDocumentsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblWorkingDocumentsTotalCredit
        '
        Me.LblWorkingDocumentsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWorkingDocumentsTotalCredit.AutoSize = True
        Me.LblWorkingDocumentsTotalCredit.Location = New System.Drawing.Point(1079, 9)
        Me.LblWorkingDocumentsTotalCredit.Name = "LblWorkingDocumentsTotalCredit"
        Me.LblWorkingDocumentsTotalCredit.Size = New System.Drawing.Size(42, 13)
        Me.LblWorkingDocumentsTotalCredit.TabIndex = 77
        Me.LblWorkingDocumentsTotalCredit.Text = "Crédito"
        '
        'TxtWorkingDocumentsTotalCredit
        '
        Me.TxtWorkingDocumentsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtWorkingDocumentsTotalCredit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtWorkingDocumentsTotalCredit.Location = New System.Drawing.Point(1125, 6)
        Me.TxtWorkingDocumentsTotalCredit.Name = "TxtWorkingDocumentsTotalCredit"
        Me.TxtWorkingDocumentsTotalCredit.ReadOnly = True
        Me.TxtWorkingDocumentsTotalCredit.Size = New System.Drawing.Size(100, 21)
        Me.TxtWorkingDocumentsTotalCredit.TabIndex = 76
        Me.TxtWorkingDocumentsTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblWorkingDocumentsTotalDebit
        '
        Me.LblWorkingDocumentsTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWorkingDocumentsTotalDebit.AutoSize = True
        Me.LblWorkingDocumentsTotalDebit.Location = New System.Drawing.Point(929, 9)
        Me.LblWorkingDocumentsTotalDebit.Name = "LblWorkingDocumentsTotalDebit"
        Me.LblWorkingDocumentsTotalDebit.Size = New System.Drawing.Size(39, 13)
        Me.LblWorkingDocumentsTotalDebit.TabIndex = 75
        Me.LblWorkingDocumentsTotalDebit.Text = "Débito"
        '
        'TxtWorkingDocumentsTotalDebit
        '
        Me.TxtWorkingDocumentsTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtWorkingDocumentsTotalDebit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtWorkingDocumentsTotalDebit.Location = New System.Drawing.Point(973, 6)
        Me.TxtWorkingDocumentsTotalDebit.Name = "TxtWorkingDocumentsTotalDebit"
        Me.TxtWorkingDocumentsTotalDebit.ReadOnly = True
        Me.TxtWorkingDocumentsTotalDebit.Size = New System.Drawing.Size(100, 21)
        Me.TxtWorkingDocumentsTotalDebit.TabIndex = 74
        Me.TxtWorkingDocumentsTotalDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbcDataWorkingDocuments
        '
        Me.TbcDataWorkingDocuments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbcDataWorkingDocuments.Controls.Add(Me.TbpBudgets)
        Me.TbcDataWorkingDocuments.Controls.Add(Me.TbpAutomaticProductionOrders)
        Me.TbcDataWorkingDocuments.Controls.Add(Me.TbpManualProductionOrders)
        Me.TbcDataWorkingDocuments.Controls.Add(Me.TbpConstructionGuides)
        Me.TbcDataWorkingDocuments.Location = New System.Drawing.Point(8, 33)
        Me.TbcDataWorkingDocuments.Name = "TbcDataWorkingDocuments"
        Me.TbcDataWorkingDocuments.SelectedIndex = 0
        Me.TbcDataWorkingDocuments.Size = New System.Drawing.Size(1221, 570)
        Me.TbcDataWorkingDocuments.TabIndex = 2
        '
        'TbpBudgets
        '
        Me.TbpBudgets.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TbpBudgets.Controls.Add(Me.LblBudgets)
        Me.TbpBudgets.Controls.Add(Me.LblBudgetsCount)
        Me.TbpBudgets.Controls.Add(Me.TxtBudgetsCount)
        Me.TbpBudgets.Controls.Add(Me.LblBudgetsTotalCredit)
        Me.TbpBudgets.Controls.Add(Me.TxtBudgetsTotalCredit)
        Me.TbpBudgets.Controls.Add(Me.DgvBudgetsLines)
        Me.TbpBudgets.Controls.Add(Me.DgvBudgets)
        Me.TbpBudgets.Location = New System.Drawing.Point(4, 22)
        Me.TbpBudgets.Name = "TbpBudgets"
        Me.TbpBudgets.Size = New System.Drawing.Size(1213, 544)
        Me.TbpBudgets.TabIndex = 11
        Me.TbpBudgets.Text = "OR. Orçamentos"
        '
        'LblBudgets
        '
        Me.LblBudgets.AutoSize = True
        Me.LblBudgets.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBudgets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblBudgets.Location = New System.Drawing.Point(5, 6)
        Me.LblBudgets.Name = "LblBudgets"
        Me.LblBudgets.Size = New System.Drawing.Size(96, 15)
        Me.LblBudgets.TabIndex = 88
        Me.LblBudgets.Text = "OR. Orçamentos"
        '
        'LblBudgetsCount
        '
        Me.LblBudgetsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBudgetsCount.AutoSize = True
        Me.LblBudgetsCount.Location = New System.Drawing.Point(988, 9)
        Me.LblBudgetsCount.Name = "LblBudgetsCount"
        Me.LblBudgetsCount.Size = New System.Drawing.Size(12, 13)
        Me.LblBudgetsCount.TabIndex = 87
        Me.LblBudgetsCount.Text = "#"
        '
        'TxtBudgetsCount
        '
        Me.TxtBudgetsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBudgetsCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtBudgetsCount.Location = New System.Drawing.Point(1008, 6)
        Me.TxtBudgetsCount.Name = "TxtBudgetsCount"
        Me.TxtBudgetsCount.ReadOnly = True
        Me.TxtBudgetsCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtBudgetsCount.TabIndex = 86
        Me.TxtBudgetsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblBudgetsTotalCredit
        '
        Me.LblBudgetsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBudgetsTotalCredit.AutoSize = True
        Me.LblBudgetsTotalCredit.Location = New System.Drawing.Point(1067, 9)
        Me.LblBudgetsTotalCredit.Name = "LblBudgetsTotalCredit"
        Me.LblBudgetsTotalCredit.Size = New System.Drawing.Size(42, 13)
        Me.LblBudgetsTotalCredit.TabIndex = 85
        Me.LblBudgetsTotalCredit.Text = "Crédito"
        '
        'TxtBudgetsTotalCredit
        '
        Me.TxtBudgetsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBudgetsTotalCredit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtBudgetsTotalCredit.Location = New System.Drawing.Point(1113, 6)
        Me.TxtBudgetsTotalCredit.Name = "TxtBudgetsTotalCredit"
        Me.TxtBudgetsTotalCredit.ReadOnly = True
        Me.TxtBudgetsTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtBudgetsTotalCredit.TabIndex = 84
        Me.TxtBudgetsTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvBudgetsLines
        '
        Me.DgvBudgetsLines.AllowUserToAddRows = False
        Me.DgvBudgetsLines.AllowUserToDeleteRows = False
        Me.DgvBudgetsLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvBudgetsLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvBudgetsLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcBudgetLinesLineNumber, Me.DgcBudgetLinesProductCode, Me.DgcBudgetLinesDescription, Me.DgcBudgetLinesQuantity, Me.DgcBudgetLinesUnitOfMeasure, Me.DgcBudgetLinesUnitPrice, Me.DgcBudgetLinesValue, Me.DgcBudgetLinesVAT})
        Me.DgvBudgetsLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvBudgetsLines.Name = "DgvBudgetsLines"
        Me.DgvBudgetsLines.ReadOnly = True
        Me.DgvBudgetsLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvBudgetsLines.Size = New System.Drawing.Size(1202, 211)
        Me.DgvBudgetsLines.TabIndex = 5
        DataGridViewCellStyle108.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcBudgetLinesLineNumber, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle108
        Me.DgcBudgetLinesLineNumber.HeaderText = "Linha"
        Me.DgcBudgetLinesLineNumber.Name = "DgcBudgetLinesLineNumber"
        Me.DgcBudgetLinesLineNumber.ReadOnly = True
        Me.DgcBudgetLinesLineNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcBudgetLinesLineNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcBudgetLinesLineNumber.Width = 40
        DataGridViewCellStyle109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcBudgetLinesProductCode, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle109
        Me.DgcBudgetLinesProductCode.HeaderText = "Produto"
        Me.DgcBudgetLinesProductCode.Name = "DgcBudgetLinesProductCode"
        Me.DgcBudgetLinesProductCode.ReadOnly = True
        Me.DgcBudgetLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CType(Me.DgcBudgetLinesDescription, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle110
        Me.DgcBudgetLinesDescription.HeaderText = "Descrição"
        Me.DgcBudgetLinesDescription.Name = "DgcBudgetLinesDescription"
        Me.DgcBudgetLinesDescription.ReadOnly = True
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcBudgetLinesQuantity, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle111
        Me.DgcBudgetLinesQuantity.HeaderText = "Quantidade"
        Me.DgcBudgetLinesQuantity.Name = "DgcBudgetLinesQuantity"
        Me.DgcBudgetLinesQuantity.ReadOnly = True
        Me.DgcBudgetLinesQuantity.Width = 75
        Me.DgcBudgetLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcBudgetLinesUnitOfMeasure.Name = "DgcBudgetLinesUnitOfMeasure"
        Me.DgcBudgetLinesUnitOfMeasure.ReadOnly = True
        Me.DgcBudgetLinesUnitOfMeasure.Visible = False
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcBudgetLinesUnitPrice, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle112
        Me.DgcBudgetLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcBudgetLinesUnitPrice.Name = "DgcBudgetLinesUnitPrice"
        Me.DgcBudgetLinesUnitPrice.ReadOnly = True
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcBudgetLinesValue, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle113
        Me.DgcBudgetLinesValue.HeaderText = "Valor"
        Me.DgcBudgetLinesValue.Name = "DgcBudgetLinesValue"
        Me.DgcBudgetLinesValue.ReadOnly = True
        Me.DgcBudgetLinesValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        CType(Me.DgcBudgetLinesVAT, System.Windows.Forms.DataGridViewButtonColumn).DefaultCellStyle = DataGridViewCellStyle114
        Me.DgcBudgetLinesVAT.HeaderText = "IVA"
        Me.DgcBudgetLinesVAT.Name = "DgcBudgetLinesVAT"
        Me.DgcBudgetLinesVAT.ReadOnly = True
        Me.DgcBudgetLinesVAT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcBudgetLinesVAT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcBudgetLinesVAT.Width = 75
        '
        'DgvBudgets
        '
        Me.DgvBudgets.AllowUserToAddRows = False
        Me.DgvBudgets.AllowUserToDeleteRows = False
        Me.DgvBudgets.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    End Sub

End Class
