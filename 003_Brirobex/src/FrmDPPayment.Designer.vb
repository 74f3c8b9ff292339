<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDPPayment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TblDPDownPaymentCreditNote = New System.Windows.Forms.TableLayoutPanel()
        Me.StaMain = New System.Windows.Forms.StatusStrip()
        Me.LblMainCreated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainSeparator1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainSeparator2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeleted = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlbMain = New System.Windows.Forms.ToolStrip()
        Me.BtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.GrpProcess = New System.Windows.Forms.GroupBox()
        Me.LblProcessPaymentCount = New System.Windows.Forms.Label()
        Me.LblProcessPaymentNCount = New System.Windows.Forms.Label()
        Me.LblProcessPaymentACount = New System.Windows.Forms.Label()
        Me.LblProcessPaymentTitle = New System.Windows.Forms.Label()
        Me.LblProcessPaymentTotal = New System.Windows.Forms.Label()
        Me.LblProcessPaymentTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessPaymentAmount = New System.Windows.Forms.Label()
        Me.LblProcessCreditNoteCount = New System.Windows.Forms.Label()
        Me.LblProcessCreditNoteNCount = New System.Windows.Forms.Label()
        Me.LblProcessCreditNoteACount = New System.Windows.Forms.Label()
        Me.LblProcessCreditNoteTitle = New System.Windows.Forms.Label()
        Me.LblProcessCreditNoteTotal = New System.Windows.Forms.Label()
        Me.LblProcessCreditNoteTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessCreditNoteAmount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceCount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceNCount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceACount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceTitle = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceTotal = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceAmount = New System.Windows.Forms.Label()
        Me.LblProcessTotalTitle = New System.Windows.Forms.Label()
        Me.LblProcessTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblProcessAmountTitle = New System.Windows.Forms.Label()
        Me.LblProcessSeparator = New System.Windows.Forms.Label()
        Me.LblProcessTaxExemption = New System.Windows.Forms.Label()
        Me.LblProcessTaxPercentage = New System.Windows.Forms.Label()
        Me.LblProcessSeller = New System.Windows.Forms.Label()
        Me.LblProcessName = New System.Windows.Forms.Label()
        Me.GrpCustomer = New System.Windows.Forms.GroupBox()
        Me.LblCustomerAddress = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblProcessIsActive = New System.Windows.Forms.Label()
        Me.LblProcessStatus = New System.Windows.Forms.Label()
        Me.LblProcessEndDateTitle = New System.Windows.Forms.Label()
        Me.LblProcessBeginDateTitle = New System.Windows.Forms.Label()
        Me.LbProcessDateSeparator = New System.Windows.Forms.Label()
        Me.LblProcessBeginDate = New System.Windows.Forms.Label()
        Me.LblProcessEndDate = New System.Windows.Forms.Label()
        Me.LblProcessTaxPercentageTitle = New System.Windows.Forms.Label()
        Me.LblProcessConstructionTitle = New System.Windows.Forms.Label()
        Me.LblProcessSellerTitle = New System.Windows.Forms.Label()
        Me.LblProcessCurrencyTitle = New System.Windows.Forms.Label()
        Me.LblProcessCurrency = New System.Windows.Forms.Label()
        Me.LblProcessConstruction = New System.Windows.Forms.Label()
        Me.LblProcessCode = New System.Windows.Forms.Label()
        Me.GrpDocument = New System.Windows.Forms.GroupBox()
        Me.TxtComments = New System.Windows.Forms.Label()
        Me.LblDocumentSerie = New System.Windows.Forms.Label()
        Me.LblDocumentCommentsTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblDocumentCode = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblStatusAborted = New System.Windows.Forms.Label()
        Me.LblValuesAmount = New System.Windows.Forms.Label()
        Me.LblValuesSeparator = New System.Windows.Forms.Label()
        Me.LblValuesAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesTotalTitle = New System.Windows.Forms.Label()
        Me.LblValuesTotal = New System.Windows.Forms.Label()
        Me.LblValuesIssueDateTitle = New System.Windows.Forms.Label()
        Me.LblValuesIssueDate = New System.Windows.Forms.Label()
        Me.GrpDocumentBody = New System.Windows.Forms.GroupBox()
        Me.DgvDocumentLines = New System.Windows.Forms.DataGridView()
        Me.DataGridViewLabelXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyDocumentCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyDiscount = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyTotal = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.TblDPDownPaymentCreditNote.SuspendLayout()
        Me.StaMain.SuspendLayout()
        Me.TlbMain.SuspendLayout()
        Me.GrpProcess.SuspendLayout()
        Me.GrpCustomer.SuspendLayout()
        Me.GrpDocument.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpDocumentBody.SuspendLayout()
        CType(Me.DgvDocumentLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TblDPDownPaymentCreditNote
        '
        Me.TblDPDownPaymentCreditNote.ColumnCount = 3
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.StaMain, 0, 3)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.TlbMain, 0, 0)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpProcess, 1, 0)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpDocument, 1, 1)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GroupBox2, 2, 1)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpDocumentBody, 1, 2)
        Me.TblDPDownPaymentCreditNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblDPDownPaymentCreditNote.Location = New System.Drawing.Point(0, 0)
        Me.TblDPDownPaymentCreditNote.Name = "TblDPDownPaymentCreditNote"
        Me.TblDPDownPaymentCreditNote.RowCount = 4
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TblDPDownPaymentCreditNote.Size = New System.Drawing.Size(1008, 601)
        Me.TblDPDownPaymentCreditNote.TabIndex = 3
        '
        'StaMain
        '
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.StaMain, 2)
        Me.StaMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMainCreated, Me.LblMainCreatedAt, Me.LblMainCreatedSeparator, Me.LblMainCreatedBy, Me.LblMainSeparator1, Me.LblMainUpdated, Me.LblMainUpdatedAt, Me.LblMainUpdatedSeparator, Me.LblMainUpdatedBy, Me.LblMainSeparator2, Me.LblMainDeleted, Me.LblMainDeletedAt, Me.LblMainDeletedSeparator, Me.LblMainDeletedBy})
        Me.StaMain.Location = New System.Drawing.Point(32, 579)
        Me.StaMain.Name = "StaMain"
        Me.StaMain.Size = New System.Drawing.Size(976, 22)
        Me.StaMain.TabIndex = 11
        Me.StaMain.Text = "StatusStrip1"
        '
        'LblMainCreated
        '
        Me.LblMainCreated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreated.Name = "LblMainCreated"
        Me.LblMainCreated.Size = New System.Drawing.Size(45, 17)
        Me.LblMainCreated.Text = "Criado:"
        Me.LblMainCreated.Visible = False
        '
        'LblMainCreatedAt
        '
        Me.LblMainCreatedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedAt.Name = "LblMainCreatedAt"
        Me.LblMainCreatedAt.Size = New System.Drawing.Size(96, 17)
        Me.LblMainCreatedAt.Text = "____-__-__ __:__:__"
        Me.LblMainCreatedAt.Visible = False
        '
        'LblMainCreatedSeparator
        '
        Me.LblMainCreatedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedSeparator.Name = "LblMainCreatedSeparator"
        Me.LblMainCreatedSeparator.Size = New System.Drawing.Size(18, 17)
        Me.LblMainCreatedSeparator.Text = " - "
        Me.LblMainCreatedSeparator.Visible = False
        '
        'LblMainCreatedBy
        '
        Me.LblMainCreatedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedBy.Name = "LblMainCreatedBy"
        Me.LblMainCreatedBy.Size = New System.Drawing.Size(97, 17)
        Me.LblMainCreatedBy.Text = ".............................."
        Me.LblMainCreatedBy.Visible = False
        '
        'LblMainSeparator1
        '
        Me.LblMainSeparator1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainSeparator1.Name = "LblMainSeparator1"
        Me.LblMainSeparator1.Size = New System.Drawing.Size(16, 17)
        Me.LblMainSeparator1.Text = " | "
        Me.LblMainSeparator1.Visible = False
        '
        'LblMainUpdated
        '
        Me.LblMainUpdated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdated.Name = "LblMainUpdated"
        Me.LblMainUpdated.Size = New System.Drawing.Size(55, 17)
        Me.LblMainUpdated.Text = "Alterado:"
        Me.LblMainUpdated.Visible = False
        '
        'LblMainUpdatedAt
        '
        Me.LblMainUpdatedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedAt.Name = "LblMainUpdatedAt"
        Me.LblMainUpdatedAt.Size = New System.Drawing.Size(96, 17)
        Me.LblMainUpdatedAt.Text = "____-__-__ __:__:__"
        Me.LblMainUpdatedAt.Visible = False
        '
        'LblMainUpdatedSeparator
        '
        Me.LblMainUpdatedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedSeparator.Name = "LblMainUpdatedSeparator"
        Me.LblMainUpdatedSeparator.Size = New System.Drawing.Size(18, 17)
        Me.LblMainUpdatedSeparator.Text = " - "
        Me.LblMainUpdatedSeparator.Visible = False
        '
        'LblMainUpdatedBy
        '
        Me.LblMainUpdatedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedBy.Name = "LblMainUpdatedBy"
        Me.LblMainUpdatedBy.Size = New System.Drawing.Size(97, 17)
        Me.LblMainUpdatedBy.Text = ".............................."
        Me.LblMainUpdatedBy.Visible = False
        '
        'LblMainSeparator2
        '
        Me.LblMainSeparator2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainSeparator2.Name = "LblMainSeparator2"
        Me.LblMainSeparator2.Size = New System.Drawing.Size(16, 17)
        Me.LblMainSeparator2.Text = " | "
        Me.LblMainSeparator2.Visible = False
        '
        'LblMainDeleted
        '
        Me.LblMainDeleted.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeleted.Name = "LblMainDeleted"
        Me.LblMainDeleted.Size = New System.Drawing.Size(63, 17)
        Me.LblMainDeleted.Text = "Eliminado:"
        Me.LblMainDeleted.Visible = False
        '
        'LblMainDeletedAt
        '
        Me.LblMainDeletedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedAt.Name = "LblMainDeletedAt"
        Me.LblMainDeletedAt.Size = New System.Drawing.Size(96, 17)
        Me.LblMainDeletedAt.Text = "____-__-__ __:__:__"
        Me.LblMainDeletedAt.Visible = False
        '
        'LblMainDeletedSeparator
        '
        Me.LblMainDeletedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedSeparator.Name = "LblMainDeletedSeparator"
        Me.LblMainDeletedSeparator.Size = New System.Drawing.Size(18, 17)
        Me.LblMainDeletedSeparator.Text = " - "
        Me.LblMainDeletedSeparator.Visible = False
        '
        'LblMainDeletedBy
        '
        Me.LblMainDeletedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedBy.Name = "LblMainDeletedBy"
        Me.LblMainDeletedBy.Size = New System.Drawing.Size(97, 17)
        Me.LblMainDeletedBy.Text = ".............................."
        Me.LblMainDeletedBy.Visible = False
        '
        'TlbMain
        '
        Me.TlbMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCancel})
        Me.TlbMain.Location = New System.Drawing.Point(0, 0)
        Me.TlbMain.Name = "TlbMain"
        Me.TblDPDownPaymentCreditNote.SetRowSpan(Me.TlbMain, 4)
        Me.TlbMain.Size = New System.Drawing.Size(24, 601)
        Me.TlbMain.TabIndex = 5
        Me.TlbMain.Text = "ToolStrip2"
        '
        'BtnCancel
        '
        Me.BtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCancel.Image = Global.Brirobex.My.Resources.Resources.cancel_16
        Me.BtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(21, 20)
        Me.BtnCancel.Text = "ToolStripButton2"
        '
        'GrpProcess
        '
        Me.GrpProcess.BackColor = System.Drawing.Color.Gainsboro
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.GrpProcess, 2)
        Me.GrpProcess.Controls.Add(Me.LblProcessPaymentCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessPaymentNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessPaymentACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessPaymentTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessPaymentTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessPaymentTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessPaymentAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessCreditNoteCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessCreditNoteNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessCreditNoteACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessCreditNoteTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessCreditNoteTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessCreditNoteTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessCreditNoteAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessTotalTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxAmountTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessAmountTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessSeparator)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxExemption)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxPercentage)
        Me.GrpProcess.Controls.Add(Me.LblProcessSeller)
        Me.GrpProcess.Controls.Add(Me.LblProcessName)
        Me.GrpProcess.Controls.Add(Me.GrpCustomer)
        Me.GrpProcess.Controls.Add(Me.LblProcessIsActive)
        Me.GrpProcess.Controls.Add(Me.LblProcessStatus)
        Me.GrpProcess.Controls.Add(Me.LblProcessEndDateTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessBeginDateTitle)
        Me.GrpProcess.Controls.Add(Me.LbProcessDateSeparator)
        Me.GrpProcess.Controls.Add(Me.LblProcessBeginDate)
        Me.GrpProcess.Controls.Add(Me.LblProcessEndDate)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxPercentageTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessConstructionTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessSellerTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessCurrencyTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessCurrency)
        Me.GrpProcess.Controls.Add(Me.LblProcessConstruction)
        Me.GrpProcess.Controls.Add(Me.LblProcessCode)
        Me.GrpProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpProcess.Location = New System.Drawing.Point(35, 3)
        Me.GrpProcess.Name = "GrpProcess"
        Me.GrpProcess.Size = New System.Drawing.Size(970, 174)
        Me.GrpProcess.TabIndex = 12
        Me.GrpProcess.TabStop = False
        Me.GrpProcess.Text = "Processo"
        '
        'LblProcessPaymentCount
        '
        Me.LblProcessPaymentCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessPaymentCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessPaymentCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessPaymentCount.Location = New System.Drawing.Point(668, 152)
        Me.LblProcessPaymentCount.Name = "LblProcessPaymentCount"
        Me.LblProcessPaymentCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessPaymentCount.TabIndex = 175
        Me.LblProcessPaymentCount.Text = "0"
        Me.LblProcessPaymentCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessPaymentNCount
        '
        Me.LblProcessPaymentNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessPaymentNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessPaymentNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessPaymentNCount.Location = New System.Drawing.Point(681, 152)
        Me.LblProcessPaymentNCount.Name = "LblProcessPaymentNCount"
        Me.LblProcessPaymentNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessPaymentNCount.TabIndex = 174
        Me.LblProcessPaymentNCount.Text = "0"
        Me.LblProcessPaymentNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessPaymentACount
        '
        Me.LblProcessPaymentACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessPaymentACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessPaymentACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessPaymentACount.Location = New System.Drawing.Point(694, 152)
        Me.LblProcessPaymentACount.Name = "LblProcessPaymentACount"
        Me.LblProcessPaymentACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessPaymentACount.TabIndex = 173
        Me.LblProcessPaymentACount.Text = "0"
        Me.LblProcessPaymentACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessPaymentTitle
        '
        Me.LblProcessPaymentTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessPaymentTitle.AutoSize = True
        Me.LblProcessPaymentTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessPaymentTitle.Location = New System.Drawing.Point(637, 155)
        Me.LblProcessPaymentTitle.Name = "LblProcessPaymentTitle"
        Me.LblProcessPaymentTitle.Size = New System.Drawing.Size(29, 13)
        Me.LblProcessPaymentTitle.TabIndex = 172
        Me.LblProcessPaymentTitle.Text = "PGC"
        Me.LblProcessPaymentTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessPaymentTotal
        '
        Me.LblProcessPaymentTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessPaymentTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessPaymentTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProcessPaymentTotal.Location = New System.Drawing.Point(887, 152)
        Me.LblProcessPaymentTotal.Name = "LblProcessPaymentTotal"
        Me.LblProcessPaymentTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessPaymentTotal.TabIndex = 171
        Me.LblProcessPaymentTotal.Text = "0.000"
        Me.LblProcessPaymentTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessPaymentTaxAmount
        '
        Me.LblProcessPaymentTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessPaymentTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessPaymentTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblProcessPaymentTaxAmount.Location = New System.Drawing.Point(806, 152)
        Me.LblProcessPaymentTaxAmount.Name = "LblProcessPaymentTaxAmount"
        Me.LblProcessPaymentTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessPaymentTaxAmount.TabIndex = 170
        Me.LblProcessPaymentTaxAmount.Text = "0.000"
        Me.LblProcessPaymentTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessPaymentAmount
        '
        Me.LblProcessPaymentAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessPaymentAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessPaymentAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblProcessPaymentAmount.Location = New System.Drawing.Point(710, 152)
        Me.LblProcessPaymentAmount.Name = "LblProcessPaymentAmount"
        Me.LblProcessPaymentAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessPaymentAmount.TabIndex = 169
        Me.LblProcessPaymentAmount.Text = "0.000"
        Me.LblProcessPaymentAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessCreditNoteCount
        '
        Me.LblProcessCreditNoteCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCreditNoteCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCreditNoteCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessCreditNoteCount.Location = New System.Drawing.Point(668, 129)
        Me.LblProcessCreditNoteCount.Name = "LblProcessCreditNoteCount"
        Me.LblProcessCreditNoteCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessCreditNoteCount.TabIndex = 168
        Me.LblProcessCreditNoteCount.Text = "0"
        Me.LblProcessCreditNoteCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessCreditNoteNCount
        '
        Me.LblProcessCreditNoteNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCreditNoteNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCreditNoteNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessCreditNoteNCount.Location = New System.Drawing.Point(681, 129)
        Me.LblProcessCreditNoteNCount.Name = "LblProcessCreditNoteNCount"
        Me.LblProcessCreditNoteNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessCreditNoteNCount.TabIndex = 167
        Me.LblProcessCreditNoteNCount.Text = "0"
        Me.LblProcessCreditNoteNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessCreditNoteACount
        '
        Me.LblProcessCreditNoteACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCreditNoteACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCreditNoteACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessCreditNoteACount.Location = New System.Drawing.Point(694, 129)
        Me.LblProcessCreditNoteACount.Name = "LblProcessCreditNoteACount"
        Me.LblProcessCreditNoteACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessCreditNoteACount.TabIndex = 166
        Me.LblProcessCreditNoteACount.Text = "0"
        Me.LblProcessCreditNoteACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessCreditNoteTitle
        '
        Me.LblProcessCreditNoteTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCreditNoteTitle.AutoSize = True
        Me.LblProcessCreditNoteTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCreditNoteTitle.Location = New System.Drawing.Point(640, 132)
        Me.LblProcessCreditNoteTitle.Name = "LblProcessCreditNoteTitle"
        Me.LblProcessCreditNoteTitle.Size = New System.Drawing.Size(22, 13)
        Me.LblProcessCreditNoteTitle.TabIndex = 165
        Me.LblProcessCreditNoteTitle.Text = "NC"
        Me.LblProcessCreditNoteTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessCreditNoteTotal
        '
        Me.LblProcessCreditNoteTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCreditNoteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCreditNoteTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProcessCreditNoteTotal.Location = New System.Drawing.Point(887, 129)
        Me.LblProcessCreditNoteTotal.Name = "LblProcessCreditNoteTotal"
        Me.LblProcessCreditNoteTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessCreditNoteTotal.TabIndex = 164
        Me.LblProcessCreditNoteTotal.Text = "0.000"
        Me.LblProcessCreditNoteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessCreditNoteTaxAmount
        '
        Me.LblProcessCreditNoteTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCreditNoteTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCreditNoteTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblProcessCreditNoteTaxAmount.Location = New System.Drawing.Point(806, 129)
        Me.LblProcessCreditNoteTaxAmount.Name = "LblProcessCreditNoteTaxAmount"
        Me.LblProcessCreditNoteTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessCreditNoteTaxAmount.TabIndex = 163
        Me.LblProcessCreditNoteTaxAmount.Text = "0.000"
        Me.LblProcessCreditNoteTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessCreditNoteAmount
        '
        Me.LblProcessCreditNoteAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCreditNoteAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCreditNoteAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblProcessCreditNoteAmount.Location = New System.Drawing.Point(710, 129)
        Me.LblProcessCreditNoteAmount.Name = "LblProcessCreditNoteAmount"
        Me.LblProcessCreditNoteAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessCreditNoteAmount.TabIndex = 162
        Me.LblProcessCreditNoteAmount.Text = "0.000"
        Me.LblProcessCreditNoteAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessInvoiceCount
        '
        Me.LblProcessInvoiceCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessInvoiceCount.Location = New System.Drawing.Point(668, 107)
        Me.LblProcessInvoiceCount.Name = "LblProcessInvoiceCount"
        Me.LblProcessInvoiceCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessInvoiceCount.TabIndex = 161
        Me.LblProcessInvoiceCount.Text = "0"
        Me.LblProcessInvoiceCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceNCount
        '
        Me.LblProcessInvoiceNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessInvoiceNCount.Location = New System.Drawing.Point(681, 107)
        Me.LblProcessInvoiceNCount.Name = "LblProcessInvoiceNCount"
        Me.LblProcessInvoiceNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessInvoiceNCount.TabIndex = 160
        Me.LblProcessInvoiceNCount.Text = "0"
        Me.LblProcessInvoiceNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceACount
        '
        Me.LblProcessInvoiceACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessInvoiceACount.Location = New System.Drawing.Point(694, 107)
        Me.LblProcessInvoiceACount.Name = "LblProcessInvoiceACount"
        Me.LblProcessInvoiceACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessInvoiceACount.TabIndex = 159
        Me.LblProcessInvoiceACount.Text = "0"
        Me.LblProcessInvoiceACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceTitle
        '
        Me.LblProcessInvoiceTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceTitle.AutoSize = True
        Me.LblProcessInvoiceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceTitle.Location = New System.Drawing.Point(640, 110)
        Me.LblProcessInvoiceTitle.Name = "LblProcessInvoiceTitle"
        Me.LblProcessInvoiceTitle.Size = New System.Drawing.Size(22, 13)
        Me.LblProcessInvoiceTitle.TabIndex = 158
        Me.LblProcessInvoiceTitle.Text = "FT"
        Me.LblProcessInvoiceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceTotal
        '
        Me.LblProcessInvoiceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblProcessInvoiceTotal.Location = New System.Drawing.Point(887, 107)
        Me.LblProcessInvoiceTotal.Name = "LblProcessInvoiceTotal"
        Me.LblProcessInvoiceTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessInvoiceTotal.TabIndex = 157
        Me.LblProcessInvoiceTotal.Text = "0.000"
        Me.LblProcessInvoiceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessInvoiceTaxAmount
        '
        Me.LblProcessInvoiceTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceTaxAmount.ForeColor = System.Drawing.Color.DimGray
        Me.LblProcessInvoiceTaxAmount.Location = New System.Drawing.Point(806, 107)
        Me.LblProcessInvoiceTaxAmount.Name = "LblProcessInvoiceTaxAmount"
        Me.LblProcessInvoiceTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessInvoiceTaxAmount.TabIndex = 156
        Me.LblProcessInvoiceTaxAmount.Text = "0.000"
        Me.LblProcessInvoiceTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessInvoiceAmount
        '
        Me.LblProcessInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceAmount.ForeColor = System.Drawing.Color.Black
        Me.LblProcessInvoiceAmount.Location = New System.Drawing.Point(710, 107)
        Me.LblProcessInvoiceAmount.Name = "LblProcessInvoiceAmount"
        Me.LblProcessInvoiceAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessInvoiceAmount.TabIndex = 155
        Me.LblProcessInvoiceAmount.Text = "0.000"
        Me.LblProcessInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessTotalTitle
        '
        Me.LblProcessTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTotalTitle.AutoSize = True
        Me.LblProcessTotalTitle.Location = New System.Drawing.Point(931, 85)
        Me.LblProcessTotalTitle.Name = "LblProcessTotalTitle"
        Me.LblProcessTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessTotalTitle.TabIndex = 144
        Me.LblProcessTotalTitle.Text = "Total"
        Me.LblProcessTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessTaxAmountTitle
        '
        Me.LblProcessTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxAmountTitle.AutoSize = True
        Me.LblProcessTaxAmountTitle.Location = New System.Drawing.Point(857, 85)
        Me.LblProcessTaxAmountTitle.Name = "LblProcessTaxAmountTitle"
        Me.LblProcessTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblProcessTaxAmountTitle.TabIndex = 145
        Me.LblProcessTaxAmountTitle.Text = "IVA"
        Me.LblProcessTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessAmountTitle
        '
        Me.LblProcessAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessAmountTitle.AutoSize = True
        Me.LblProcessAmountTitle.Location = New System.Drawing.Point(754, 85)
        Me.LblProcessAmountTitle.Name = "LblProcessAmountTitle"
        Me.LblProcessAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessAmountTitle.TabIndex = 146
        Me.LblProcessAmountTitle.Text = "Valor"
        Me.LblProcessAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessSeparator
        '
        Me.LblProcessSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblProcessSeparator.Location = New System.Drawing.Point(638, 89)
        Me.LblProcessSeparator.Name = "LblProcessSeparator"
        Me.LblProcessSeparator.Size = New System.Drawing.Size(333, 20)
        Me.LblProcessSeparator.TabIndex = 154
        Me.LblProcessSeparator.Text = "_____________________________________________________"
        Me.LblProcessSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblProcessTaxExemption
        '
        Me.LblProcessTaxExemption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxExemption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxExemption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxExemption.Location = New System.Drawing.Point(640, 58)
        Me.LblProcessTaxExemption.Name = "LblProcessTaxExemption"
        Me.LblProcessTaxExemption.Size = New System.Drawing.Size(321, 20)
        Me.LblProcessTaxExemption.TabIndex = 129
        Me.LblProcessTaxExemption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessTaxPercentage
        '
        Me.LblProcessTaxPercentage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxPercentage.Location = New System.Drawing.Point(640, 29)
        Me.LblProcessTaxPercentage.Name = "LblProcessTaxPercentage"
        Me.LblProcessTaxPercentage.Size = New System.Drawing.Size(131, 20)
        Me.LblProcessTaxPercentage.TabIndex = 128
        Me.LblProcessTaxPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessSeller
        '
        Me.LblProcessSeller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessSeller.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeller.Location = New System.Drawing.Point(3, 152)
        Me.LblProcessSeller.Name = "LblProcessSeller"
        Me.LblProcessSeller.Size = New System.Drawing.Size(228, 20)
        Me.LblProcessSeller.TabIndex = 127
        Me.LblProcessSeller.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessName
        '
        Me.LblProcessName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessName.Location = New System.Drawing.Point(109, 16)
        Me.LblProcessName.Name = "LblProcessName"
        Me.LblProcessName.Size = New System.Drawing.Size(441, 20)
        Me.LblProcessName.TabIndex = 126
        Me.LblProcessName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpCustomer
        '
        Me.GrpCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCustomer.Controls.Add(Me.LblCustomerAddress)
        Me.GrpCustomer.Controls.Add(Me.LblCustomer)
        Me.GrpCustomer.Location = New System.Drawing.Point(3, 42)
        Me.GrpCustomer.Name = "GrpCustomer"
        Me.GrpCustomer.Size = New System.Drawing.Size(613, 94)
        Me.GrpCustomer.TabIndex = 125
        Me.GrpCustomer.TabStop = False
        Me.GrpCustomer.Text = "Entidade"
        '
        'LblCustomerAddress
        '
        Me.LblCustomerAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerAddress.ForeColor = System.Drawing.Color.DimGray
        Me.LblCustomerAddress.Location = New System.Drawing.Point(9, 36)
        Me.LblCustomerAddress.Name = "LblCustomerAddress"
        Me.LblCustomerAddress.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LblCustomerAddress.Size = New System.Drawing.Size(598, 55)
        Me.LblCustomerAddress.TabIndex = 8
        '
        'LblCustomer
        '
        Me.LblCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomer.Location = New System.Drawing.Point(6, 16)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(601, 20)
        Me.LblCustomer.TabIndex = 6
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessIsActive
        '
        Me.LblProcessIsActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessIsActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessIsActive.ForeColor = System.Drawing.Color.Silver
        Me.LblProcessIsActive.Location = New System.Drawing.Point(580, 16)
        Me.LblProcessIsActive.Name = "LblProcessIsActive"
        Me.LblProcessIsActive.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessIsActive.TabIndex = 124
        Me.LblProcessIsActive.Text = "T"
        Me.LblProcessIsActive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessStatus
        '
        Me.LblProcessStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessStatus.ForeColor = System.Drawing.Color.Silver
        Me.LblProcessStatus.Location = New System.Drawing.Point(601, 16)
        Me.LblProcessStatus.Name = "LblProcessStatus"
        Me.LblProcessStatus.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessStatus.TabIndex = 123
        Me.LblProcessStatus.Text = "A"
        Me.LblProcessStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessEndDateTitle
        '
        Me.LblProcessEndDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessEndDateTitle.AutoSize = True
        Me.LblProcessEndDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessEndDateTitle.Location = New System.Drawing.Point(938, 16)
        Me.LblProcessEndDateTitle.Name = "LblProcessEndDateTitle"
        Me.LblProcessEndDateTitle.Size = New System.Drawing.Size(23, 13)
        Me.LblProcessEndDateTitle.TabIndex = 110
        Me.LblProcessEndDateTitle.Text = "Fim"
        Me.LblProcessEndDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessBeginDateTitle
        '
        Me.LblProcessBeginDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDateTitle.AutoSize = True
        Me.LblProcessBeginDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessBeginDateTitle.Location = New System.Drawing.Point(816, 16)
        Me.LblProcessBeginDateTitle.Name = "LblProcessBeginDateTitle"
        Me.LblProcessBeginDateTitle.Size = New System.Drawing.Size(34, 13)
        Me.LblProcessBeginDateTitle.TabIndex = 109
        Me.LblProcessBeginDateTitle.Text = "Início"
        Me.LblProcessBeginDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LbProcessDateSeparator
        '
        Me.LbProcessDateSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbProcessDateSeparator.Location = New System.Drawing.Point(882, 29)
        Me.LbProcessDateSeparator.Name = "LbProcessDateSeparator"
        Me.LbProcessDateSeparator.Size = New System.Drawing.Size(10, 20)
        Me.LbProcessDateSeparator.TabIndex = 108
        Me.LbProcessDateSeparator.Text = "-"
        '
        'LblProcessBeginDate
        '
        Me.LblProcessBeginDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDate.ForeColor = System.Drawing.Color.Green
        Me.LblProcessBeginDate.Location = New System.Drawing.Point(813, 29)
        Me.LblProcessBeginDate.Name = "LblProcessBeginDate"
        Me.LblProcessBeginDate.Size = New System.Drawing.Size(63, 20)
        Me.LblProcessBeginDate.TabIndex = 107
        Me.LblProcessBeginDate.Text = "____-__-__"
        Me.LblProcessBeginDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessEndDate
        '
        Me.LblProcessEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessEndDate.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessEndDate.Location = New System.Drawing.Point(898, 29)
        Me.LblProcessEndDate.Name = "LblProcessEndDate"
        Me.LblProcessEndDate.Size = New System.Drawing.Size(63, 20)
        Me.LblProcessEndDate.TabIndex = 106
        Me.LblProcessEndDate.Text = "____-__-__"
        Me.LblProcessEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessTaxPercentageTitle
        '
        Me.LblProcessTaxPercentageTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxPercentageTitle.AutoSize = True
        Me.LblProcessTaxPercentageTitle.Location = New System.Drawing.Point(736, 16)
        Me.LblProcessTaxPercentageTitle.Name = "LblProcessTaxPercentageTitle"
        Me.LblProcessTaxPercentageTitle.Size = New System.Drawing.Size(35, 13)
        Me.LblProcessTaxPercentageTitle.TabIndex = 111
        Me.LblProcessTaxPercentageTitle.Text = "% IVA"
        Me.LblProcessTaxPercentageTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessConstructionTitle
        '
        Me.LblProcessConstructionTitle.AutoSize = True
        Me.LblProcessConstructionTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstructionTitle.Location = New System.Drawing.Point(237, 140)
        Me.LblProcessConstructionTitle.Name = "LblProcessConstructionTitle"
        Me.LblProcessConstructionTitle.Size = New System.Drawing.Size(25, 12)
        Me.LblProcessConstructionTitle.TabIndex = 105
        Me.LblProcessConstructionTitle.Text = "Obra"
        Me.LblProcessConstructionTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessSellerTitle
        '
        Me.LblProcessSellerTitle.AutoSize = True
        Me.LblProcessSellerTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSellerTitle.Location = New System.Drawing.Point(1, 138)
        Me.LblProcessSellerTitle.Name = "LblProcessSellerTitle"
        Me.LblProcessSellerTitle.Size = New System.Drawing.Size(45, 12)
        Me.LblProcessSellerTitle.TabIndex = 103
        Me.LblProcessSellerTitle.Text = "Vendedor"
        Me.LblProcessSellerTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessCurrencyTitle
        '
        Me.LblProcessCurrencyTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCurrencyTitle.AutoSize = True
        Me.LblProcessCurrencyTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCurrencyTitle.Location = New System.Drawing.Point(582, 140)
        Me.LblProcessCurrencyTitle.Name = "LblProcessCurrencyTitle"
        Me.LblProcessCurrencyTitle.Size = New System.Drawing.Size(34, 12)
        Me.LblProcessCurrencyTitle.TabIndex = 102
        Me.LblProcessCurrencyTitle.Text = "Moeda"
        Me.LblProcessCurrencyTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessCurrency
        '
        Me.LblProcessCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCurrency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCurrency.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.LblProcessCurrency.Location = New System.Drawing.Point(556, 152)
        Me.LblProcessCurrency.Name = "LblProcessCurrency"
        Me.LblProcessCurrency.Size = New System.Drawing.Size(60, 20)
        Me.LblProcessCurrency.TabIndex = 101
        Me.LblProcessCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessConstruction
        '
        Me.LblProcessConstruction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessConstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstruction.Location = New System.Drawing.Point(237, 152)
        Me.LblProcessConstruction.Name = "LblProcessConstruction"
        Me.LblProcessConstruction.Size = New System.Drawing.Size(313, 20)
        Me.LblProcessConstruction.TabIndex = 104
        Me.LblProcessConstruction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessCode
        '
        Me.LblProcessCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCode.Location = New System.Drawing.Point(3, 16)
        Me.LblProcessCode.Name = "LblProcessCode"
        Me.LblProcessCode.Size = New System.Drawing.Size(100, 20)
        Me.LblProcessCode.TabIndex = 100
        Me.LblProcessCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpDocument
        '
        Me.GrpDocument.Controls.Add(Me.TxtComments)
        Me.GrpDocument.Controls.Add(Me.LblDocumentSerie)
        Me.GrpDocument.Controls.Add(Me.LblDocumentCommentsTitle)
        Me.GrpDocument.Controls.Add(Me.Label4)
        Me.GrpDocument.Controls.Add(Me.LblDocumentCode)
        Me.GrpDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocument.Location = New System.Drawing.Point(35, 183)
        Me.GrpDocument.Name = "GrpDocument"
        Me.GrpDocument.Size = New System.Drawing.Size(628, 114)
        Me.GrpDocument.TabIndex = 14
        Me.GrpDocument.TabStop = False
        Me.GrpDocument.Text = "Pagamento (Cabeçalho)"
        '
        'TxtComments
        '
        Me.TxtComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComments.Location = New System.Drawing.Point(6, 73)
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.Size = New System.Drawing.Size(616, 38)
        Me.TxtComments.TabIndex = 143
        Me.TxtComments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDocumentSerie
        '
        Me.LblDocumentSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentSerie.Location = New System.Drawing.Point(522, 25)
        Me.LblDocumentSerie.Name = "LblDocumentSerie"
        Me.LblDocumentSerie.Size = New System.Drawing.Size(100, 20)
        Me.LblDocumentSerie.TabIndex = 142
        Me.LblDocumentSerie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDocumentCommentsTitle
        '
        Me.LblDocumentCommentsTitle.AutoSize = True
        Me.LblDocumentCommentsTitle.Location = New System.Drawing.Point(3, 55)
        Me.LblDocumentCommentsTitle.Name = "LblDocumentCommentsTitle"
        Me.LblDocumentCommentsTitle.Size = New System.Drawing.Size(70, 13)
        Me.LblDocumentCommentsTitle.TabIndex = 136
        Me.LblDocumentCommentsTitle.Text = "Observações"
        Me.LblDocumentCommentsTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(520, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 12)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Série"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblDocumentCode
        '
        Me.LblDocumentCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentCode.Location = New System.Drawing.Point(6, 26)
        Me.LblDocumentCode.Name = "LblDocumentCode"
        Me.LblDocumentCode.Size = New System.Drawing.Size(100, 20)
        Me.LblDocumentCode.TabIndex = 134
        Me.LblDocumentCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblStatusAborted)
        Me.GroupBox2.Controls.Add(Me.LblValuesAmount)
        Me.GroupBox2.Controls.Add(Me.LblValuesSeparator)
        Me.GroupBox2.Controls.Add(Me.LblValuesAmountTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesTaxAmountTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesTaxAmount)
        Me.GroupBox2.Controls.Add(Me.LblValuesTotalTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesTotal)
        Me.GroupBox2.Controls.Add(Me.LblValuesIssueDateTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesIssueDate)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(669, 183)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 114)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        '
        'LblStatusAborted
        '
        Me.LblStatusAborted.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusAborted.BackColor = System.Drawing.Color.Red
        Me.LblStatusAborted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStatusAborted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatusAborted.ForeColor = System.Drawing.Color.White
        Me.LblStatusAborted.Location = New System.Drawing.Point(6, 9)
        Me.LblStatusAborted.Name = "LblStatusAborted"
        Me.LblStatusAborted.Size = New System.Drawing.Size(134, 20)
        Me.LblStatusAborted.TabIndex = 144
        Me.LblStatusAborted.Text = "ANULADO"
        Me.LblStatusAborted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblStatusAborted.Visible = False
        '
        'LblValuesAmount
        '
        Me.LblValuesAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblValuesAmount.Location = New System.Drawing.Point(72, 86)
        Me.LblValuesAmount.Name = "LblValuesAmount"
        Me.LblValuesAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesAmount.TabIndex = 143
        Me.LblValuesAmount.Text = "0.00"
        Me.LblValuesAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesSeparator
        '
        Me.LblValuesSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesSeparator.Location = New System.Drawing.Point(-3, 48)
        Me.LblValuesSeparator.Name = "LblValuesSeparator"
        Me.LblValuesSeparator.Size = New System.Drawing.Size(336, 20)
        Me.LblValuesSeparator.TabIndex = 142
        Me.LblValuesSeparator.Text = "_____________________________________________________"
        Me.LblValuesSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblValuesAmountTitle
        '
        Me.LblValuesAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmountTitle.AutoSize = True
        Me.LblValuesAmountTitle.Location = New System.Drawing.Point(114, 73)
        Me.LblValuesAmountTitle.Name = "LblValuesAmountTitle"
        Me.LblValuesAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesAmountTitle.TabIndex = 141
        Me.LblValuesAmountTitle.Text = "Valor"
        Me.LblValuesAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmountTitle
        '
        Me.LblValuesTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmountTitle.AutoSize = True
        Me.LblValuesTaxAmountTitle.Location = New System.Drawing.Point(216, 73)
        Me.LblValuesTaxAmountTitle.Name = "LblValuesTaxAmountTitle"
        Me.LblValuesTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblValuesTaxAmountTitle.TabIndex = 140
        Me.LblValuesTaxAmountTitle.Text = "IVA"
        Me.LblValuesTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmount
        '
        Me.LblValuesTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTaxAmount.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesTaxAmount.Location = New System.Drawing.Point(165, 86)
        Me.LblValuesTaxAmount.Name = "LblValuesTaxAmount"
        Me.LblValuesTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTaxAmount.TabIndex = 139
        Me.LblValuesTaxAmount.Text = "0.00"
        Me.LblValuesTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesTotalTitle
        '
        Me.LblValuesTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotalTitle.AutoSize = True
        Me.LblValuesTotalTitle.Location = New System.Drawing.Point(290, 73)
        Me.LblValuesTotalTitle.Name = "LblValuesTotalTitle"
        Me.LblValuesTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesTotalTitle.TabIndex = 138
        Me.LblValuesTotalTitle.Text = "Total"
        Me.LblValuesTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTotal
        '
        Me.LblValuesTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblValuesTotal.Location = New System.Drawing.Point(246, 86)
        Me.LblValuesTotal.Name = "LblValuesTotal"
        Me.LblValuesTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTotal.TabIndex = 137
        Me.LblValuesTotal.Text = "0.00"
        Me.LblValuesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesIssueDateTitle
        '
        Me.LblValuesIssueDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDateTitle.AutoSize = True
        Me.LblValuesIssueDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDateTitle.Location = New System.Drawing.Point(281, 14)
        Me.LblValuesIssueDateTitle.Name = "LblValuesIssueDateTitle"
        Me.LblValuesIssueDateTitle.Size = New System.Drawing.Size(46, 13)
        Me.LblValuesIssueDateTitle.TabIndex = 136
        Me.LblValuesIssueDateTitle.Text = "Emissão"
        Me.LblValuesIssueDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesIssueDate
        '
        Me.LblValuesIssueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDate.ForeColor = System.Drawing.Color.Green
        Me.LblValuesIssueDate.Location = New System.Drawing.Point(258, 28)
        Me.LblValuesIssueDate.Name = "LblValuesIssueDate"
        Me.LblValuesIssueDate.Size = New System.Drawing.Size(72, 20)
        Me.LblValuesIssueDate.TabIndex = 135
        Me.LblValuesIssueDate.Text = "2018-03-28"
        Me.LblValuesIssueDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrpDocumentBody
        '
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.GrpDocumentBody, 2)
        Me.GrpDocumentBody.Controls.Add(Me.DgvDocumentLines)
        Me.GrpDocumentBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocumentBody.Location = New System.Drawing.Point(35, 303)
        Me.GrpDocumentBody.Name = "GrpDocumentBody"
        Me.GrpDocumentBody.Size = New System.Drawing.Size(970, 273)
        Me.GrpDocumentBody.TabIndex = 16
        Me.GrpDocumentBody.TabStop = False
        Me.GrpDocumentBody.Text = "Pagamento (Corpo)"
        '
        'DgvDocumentLines
        '
        Me.DgvDocumentLines.AllowUserToAddRows = False
        Me.DgvDocumentLines.AllowUserToDeleteRows = False
        Me.DgvDocumentLines.AllowUserToResizeColumns = False
        Me.DgvDocumentLines.AllowUserToResizeRows = False
        Me.DgvDocumentLines.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvDocumentLines.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvDocumentLines.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvDocumentLines.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.DgvDocumentLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDocumentLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn1, Me.DgcBodyDocumentCode, Me.DgcBodyDiscount, Me.DgcBodyTotal})
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvDocumentLines.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgvDocumentLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDocumentLines.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvDocumentLines.EnableHeadersVisualStyles = False
        Me.DgvDocumentLines.Location = New System.Drawing.Point(3, 16)
        Me.DgvDocumentLines.MultiSelect = False
        Me.DgvDocumentLines.Name = "DgvDocumentLines"
        Me.DgvDocumentLines.ReadOnly = True
        Me.DgvDocumentLines.RowHeadersVisible = False
        Me.DgvDocumentLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDocumentLines.Size = New System.Drawing.Size(964, 254)
        Me.DgvDocumentLines.TabIndex = 2
        '
        'DataGridViewLabelXColumn1
        '
        Me.DataGridViewLabelXColumn1.HeaderText = "ID"
        Me.DataGridViewLabelXColumn1.Name = "DataGridViewLabelXColumn1"
        Me.DataGridViewLabelXColumn1.ReadOnly = True
        Me.DataGridViewLabelXColumn1.Visible = False
        '
        'DgcBodyDocumentCode
        '
        Me.DgcBodyDocumentCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyDocumentCode.DefaultCellStyle = DataGridViewCellStyle48
        Me.DgcBodyDocumentCode.HeaderText = "Documento"
        Me.DgcBodyDocumentCode.Name = "DgcBodyDocumentCode"
        Me.DgcBodyDocumentCode.ReadOnly = True
        '
        'DgcBodyDiscount
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyDiscount.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgcBodyDiscount.HeaderText = "Desconto"
        Me.DgcBodyDiscount.Name = "DgcBodyDiscount"
        Me.DgcBodyDiscount.ReadOnly = True
        '
        'DgcBodyTotal
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyTotal.DefaultCellStyle = DataGridViewCellStyle50
        Me.DgcBodyTotal.HeaderText = "Pago"
        Me.DgcBodyTotal.Name = "DgcBodyTotal"
        Me.DgcBodyTotal.ReadOnly = True
        '
        'FrmDPPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 601)
        Me.Controls.Add(Me.TblDPDownPaymentCreditNote)
        Me.Name = "FrmDPPayment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adiantamentos .: Pagamento"
        Me.TblDPDownPaymentCreditNote.ResumeLayout(False)
        Me.TblDPDownPaymentCreditNote.PerformLayout()
        Me.StaMain.ResumeLayout(False)
        Me.StaMain.PerformLayout()
        Me.TlbMain.ResumeLayout(False)
        Me.TlbMain.PerformLayout()
        Me.GrpProcess.ResumeLayout(False)
        Me.GrpProcess.PerformLayout()
        Me.GrpCustomer.ResumeLayout(False)
        Me.GrpDocument.ResumeLayout(False)
        Me.GrpDocument.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrpDocumentBody.ResumeLayout(False)
        CType(Me.DgvDocumentLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TblDPDownPaymentCreditNote As Windows.Forms.TableLayoutPanel
    Friend WithEvents StaMain As Windows.Forms.StatusStrip
    Friend WithEvents LblMainCreated As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedAt As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedSeparator As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedBy As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator1 As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdated As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedAt As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedSeparator As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedBy As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator2 As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeleted As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedAt As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedSeparator As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedBy As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TlbMain As Windows.Forms.ToolStrip
    Friend WithEvents BtnCancel As Windows.Forms.ToolStripButton
    Friend WithEvents GrpDocument As Windows.Forms.GroupBox
    Friend WithEvents TxtComments As Windows.Forms.Label
    Friend WithEvents LblDocumentSerie As Windows.Forms.Label
    Friend WithEvents LblDocumentCommentsTitle As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents LblDocumentCode As Windows.Forms.Label
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents LblStatusAborted As Windows.Forms.Label
    Friend WithEvents LblValuesAmount As Windows.Forms.Label
    Friend WithEvents LblValuesSeparator As Windows.Forms.Label
    Friend WithEvents LblValuesAmountTitle As Windows.Forms.Label
    Friend WithEvents LblValuesTaxAmountTitle As Windows.Forms.Label
    Friend WithEvents LblValuesTaxAmount As Windows.Forms.Label
    Friend WithEvents LblValuesTotalTitle As Windows.Forms.Label
    Friend WithEvents LblValuesTotal As Windows.Forms.Label
    Friend WithEvents LblValuesIssueDateTitle As Windows.Forms.Label
    Friend WithEvents LblValuesIssueDate As Windows.Forms.Label
    Friend WithEvents GrpDocumentBody As Windows.Forms.GroupBox
    Friend WithEvents DgvDocumentLines As Windows.Forms.DataGridView
    Friend WithEvents GrpProcess As Windows.Forms.GroupBox
    Friend WithEvents LblProcessCreditNoteCount As Windows.Forms.Label
    Friend WithEvents LblProcessCreditNoteNCount As Windows.Forms.Label
    Friend WithEvents LblProcessCreditNoteACount As Windows.Forms.Label
    Friend WithEvents LblProcessCreditNoteTitle As Windows.Forms.Label
    Friend WithEvents LblProcessCreditNoteTotal As Windows.Forms.Label
    Friend WithEvents LblProcessCreditNoteTaxAmount As Windows.Forms.Label
    Friend WithEvents LblProcessCreditNoteAmount As Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceCount As Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceNCount As Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceACount As Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceTitle As Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceTotal As Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceTaxAmount As Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceAmount As Windows.Forms.Label
    Friend WithEvents LblProcessTotalTitle As Windows.Forms.Label
    Friend WithEvents LblProcessTaxAmountTitle As Windows.Forms.Label
    Friend WithEvents LblProcessAmountTitle As Windows.Forms.Label
    Friend WithEvents LblProcessSeparator As Windows.Forms.Label
    Friend WithEvents LblProcessTaxExemption As Windows.Forms.Label
    Friend WithEvents LblProcessTaxPercentage As Windows.Forms.Label
    Friend WithEvents LblProcessSeller As Windows.Forms.Label
    Friend WithEvents LblProcessName As Windows.Forms.Label
    Friend WithEvents GrpCustomer As Windows.Forms.GroupBox
    Friend WithEvents LblCustomerAddress As Windows.Forms.Label
    Friend WithEvents LblCustomer As Windows.Forms.Label
    Friend WithEvents LblProcessIsActive As Windows.Forms.Label
    Friend WithEvents LblProcessStatus As Windows.Forms.Label
    Friend WithEvents LblProcessEndDateTitle As Windows.Forms.Label
    Friend WithEvents LblProcessBeginDateTitle As Windows.Forms.Label
    Friend WithEvents LbProcessDateSeparator As Windows.Forms.Label
    Friend WithEvents LblProcessBeginDate As Windows.Forms.Label
    Friend WithEvents LblProcessEndDate As Windows.Forms.Label
    Friend WithEvents LblProcessTaxPercentageTitle As Windows.Forms.Label
    Friend WithEvents LblProcessConstructionTitle As Windows.Forms.Label
    Friend WithEvents LblProcessSellerTitle As Windows.Forms.Label
    Friend WithEvents LblProcessCurrencyTitle As Windows.Forms.Label
    Friend WithEvents LblProcessCurrency As Windows.Forms.Label
    Friend WithEvents LblProcessConstruction As Windows.Forms.Label
    Friend WithEvents LblProcessCode As Windows.Forms.Label
    Friend WithEvents LblProcessPaymentCount As Windows.Forms.Label
    Friend WithEvents LblProcessPaymentNCount As Windows.Forms.Label
    Friend WithEvents LblProcessPaymentACount As Windows.Forms.Label
    Friend WithEvents LblProcessPaymentTitle As Windows.Forms.Label
    Friend WithEvents LblProcessPaymentTotal As Windows.Forms.Label
    Friend WithEvents LblProcessPaymentTaxAmount As Windows.Forms.Label
    Friend WithEvents LblProcessPaymentAmount As Windows.Forms.Label
    Friend WithEvents DataGridViewLabelXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyDocumentCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyDiscount As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyTotal As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
End Class
