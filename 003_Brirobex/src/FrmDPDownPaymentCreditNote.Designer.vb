<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDPDownPaymentCreditNote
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.BtnPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.BtnPrintLogo1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnPrintLogo0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.GrpProcess = New System.Windows.Forms.GroupBox()
        Me.LblProcessDownPaymentCreditNoteCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteNCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteACount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteTitle = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteTotal = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteAmount = New System.Windows.Forms.Label()
        Me.LblProcessTotalTitle = New System.Windows.Forms.Label()
        Me.LblProcessTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblProcessAmountTitle = New System.Windows.Forms.Label()
        Me.LblProcessTaxExemption = New System.Windows.Forms.Label()
        Me.LblProcessTaxPercentage = New System.Windows.Forms.Label()
        Me.LblProcessSeller = New System.Windows.Forms.Label()
        Me.LblProcessName = New System.Windows.Forms.Label()
        Me.GrpCustomer = New System.Windows.Forms.GroupBox()
        Me.LblCustomerAddress = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblProcessIsActive = New System.Windows.Forms.Label()
        Me.LblProcessStatus = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceNCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceACount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceTitle = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceTotal = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceAmount = New System.Windows.Forms.Label()
        Me.LblProcessEndDateTitle = New System.Windows.Forms.Label()
        Me.LblProcessBeginDateTitle = New System.Windows.Forms.Label()
        Me.LblProcessBeginDate = New System.Windows.Forms.Label()
        Me.LblProcessEndDate = New System.Windows.Forms.Label()
        Me.LblProcessTaxPercentageTitle = New System.Windows.Forms.Label()
        Me.LblProcessConstructionTitle = New System.Windows.Forms.Label()
        Me.LblProcessSellerTitle = New System.Windows.Forms.Label()
        Me.LblProcessCurrencyTitle = New System.Windows.Forms.Label()
        Me.LblProcessCurrency = New System.Windows.Forms.Label()
        Me.LblProcessConstruction = New System.Windows.Forms.Label()
        Me.LblProcessCode = New System.Windows.Forms.Label()
        Me.LblProcessSeparator = New System.Windows.Forms.Label()
        Me.GrpDocumentLines = New System.Windows.Forms.GroupBox()
        Me.DgvDocumentLines = New System.Windows.Forms.DataGridView()
        Me.DgcID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcCod_Prod = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcDescricao = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcPrecoBase = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcValor_Iva = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GrpComments = New System.Windows.Forms.GroupBox()
        Me.TxtComments = New System.Windows.Forms.Label()
        Me.GrpDocument = New System.Windows.Forms.GroupBox()
        Me.LblDocumentSerie = New System.Windows.Forms.Label()
        Me.LblDocumentSerieTitle = New System.Windows.Forms.Label()
        Me.LblDocumentCode = New System.Windows.Forms.Label()
        Me.GrpValues = New System.Windows.Forms.GroupBox()
        Me.LblStatusAborted = New System.Windows.Forms.Label()
        Me.LblValuesSeparator = New System.Windows.Forms.Label()
        Me.LblValuesAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesTotalTitle = New System.Windows.Forms.Label()
        Me.LblValuesTotal = New System.Windows.Forms.Label()
        Me.LblValuesIssueDateTitle = New System.Windows.Forms.Label()
        Me.LblValuesIssueDate = New System.Windows.Forms.Label()
        Me.LblValuesAmount = New System.Windows.Forms.Label()
        Me.TblDPDownPaymentCreditNote.SuspendLayout()
        Me.StaMain.SuspendLayout()
        Me.TlbMain.SuspendLayout()
        Me.GrpProcess.SuspendLayout()
        Me.GrpCustomer.SuspendLayout()
        Me.GrpDocumentLines.SuspendLayout()
        CType(Me.DgvDocumentLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpComments.SuspendLayout()
        Me.GrpDocument.SuspendLayout()
        Me.GrpValues.SuspendLayout()
        Me.SuspendLayout()
        '
        'TblDPDownPaymentCreditNote
        '
        Me.TblDPDownPaymentCreditNote.ColumnCount = 3
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.StaMain, 0, 4)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.TlbMain, 0, 0)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpProcess, 1, 0)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpDocumentLines, 1, 2)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpComments, 1, 3)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpDocument, 1, 1)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpValues, 2, 1)
        Me.TblDPDownPaymentCreditNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblDPDownPaymentCreditNote.Location = New System.Drawing.Point(0, 0)
        Me.TblDPDownPaymentCreditNote.Name = "TblDPDownPaymentCreditNote"
        Me.TblDPDownPaymentCreditNote.RowCount = 5
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TblDPDownPaymentCreditNote.Size = New System.Drawing.Size(1008, 521)
        Me.TblDPDownPaymentCreditNote.TabIndex = 0
        '
        'StaMain
        '
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.StaMain, 2)
        Me.StaMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMainCreated, Me.LblMainCreatedAt, Me.LblMainCreatedSeparator, Me.LblMainCreatedBy, Me.LblMainSeparator1, Me.LblMainUpdated, Me.LblMainUpdatedAt, Me.LblMainUpdatedSeparator, Me.LblMainUpdatedBy, Me.LblMainSeparator2, Me.LblMainDeleted, Me.LblMainDeletedAt, Me.LblMainDeletedSeparator, Me.LblMainDeletedBy})
        Me.StaMain.Location = New System.Drawing.Point(32, 499)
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
        Me.TlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrint, Me.BtnCancel})
        Me.TlbMain.Location = New System.Drawing.Point(0, 0)
        Me.TlbMain.Name = "TlbMain"
        Me.TblDPDownPaymentCreditNote.SetRowSpan(Me.TlbMain, 5)
        Me.TlbMain.Size = New System.Drawing.Size(24, 521)
        Me.TlbMain.TabIndex = 5
        Me.TlbMain.Text = "ToolStrip2"
        '
        'BtnPrint
        '
        Me.BtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrintLogo1, Me.BtnPrintLogo0})
        Me.BtnPrint.Image = My.Resources.Resources.printer11
        Me.BtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(27, 20)
        Me.BtnPrint.Text = "Imprimir"
        Me.BtnPrint.Visible = False
        '
        'BtnPrintLogo1
        '
        Me.BtnPrintLogo1.Name = "BtnPrintLogo1"
        Me.BtnPrintLogo1.Size = New System.Drawing.Size(151, 22)
        Me.BtnPrintLogo1.Text = "Com Logotipo"
        '
        'BtnPrintLogo0
        '
        Me.BtnPrintLogo0.Name = "BtnPrintLogo0"
        Me.BtnPrintLogo0.Size = New System.Drawing.Size(151, 22)
        Me.BtnPrintLogo0.Text = "Sem Logotipo"
        '
        'BtnCancel
        '
        Me.BtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCancel.Image = My.Resources.Resources.cancel_16
        Me.BtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(21, 20)
        Me.BtnCancel.Text = "ToolStripButton2"
        '
        'GrpProcess
        '
        Me.GrpProcess.BackColor = System.Drawing.Color.Gainsboro
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.GrpProcess, 2)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessTotalTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxAmountTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessAmountTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxExemption)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxPercentage)
        Me.GrpProcess.Controls.Add(Me.LblProcessSeller)
        Me.GrpProcess.Controls.Add(Me.LblProcessName)
        Me.GrpProcess.Controls.Add(Me.GrpCustomer)
        Me.GrpProcess.Controls.Add(Me.LblProcessIsActive)
        Me.GrpProcess.Controls.Add(Me.LblProcessStatus)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessEndDateTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessBeginDateTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessBeginDate)
        Me.GrpProcess.Controls.Add(Me.LblProcessEndDate)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxPercentageTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessConstructionTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessSellerTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessCurrencyTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessCurrency)
        Me.GrpProcess.Controls.Add(Me.LblProcessConstruction)
        Me.GrpProcess.Controls.Add(Me.LblProcessCode)
        Me.GrpProcess.Controls.Add(Me.LblProcessSeparator)
        Me.GrpProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpProcess.Location = New System.Drawing.Point(35, 3)
        Me.GrpProcess.Name = "GrpProcess"
        Me.GrpProcess.Size = New System.Drawing.Size(970, 174)
        Me.GrpProcess.TabIndex = 12
        Me.GrpProcess.TabStop = False
        Me.GrpProcess.Text = "Processo"
        '
        'LblProcessDownPaymentCreditNoteCount
        '
        Me.LblProcessDownPaymentCreditNoteCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessDownPaymentCreditNoteCount.Location = New System.Drawing.Point(671, 152)
        Me.LblProcessDownPaymentCreditNoteCount.Name = "LblProcessDownPaymentCreditNoteCount"
        Me.LblProcessDownPaymentCreditNoteCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentCreditNoteCount.TabIndex = 135
        Me.LblProcessDownPaymentCreditNoteCount.Text = "0"
        Me.LblProcessDownPaymentCreditNoteCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteNCount
        '
        Me.LblProcessDownPaymentCreditNoteNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessDownPaymentCreditNoteNCount.Location = New System.Drawing.Point(684, 152)
        Me.LblProcessDownPaymentCreditNoteNCount.Name = "LblProcessDownPaymentCreditNoteNCount"
        Me.LblProcessDownPaymentCreditNoteNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentCreditNoteNCount.TabIndex = 134
        Me.LblProcessDownPaymentCreditNoteNCount.Text = "0"
        Me.LblProcessDownPaymentCreditNoteNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteACount
        '
        Me.LblProcessDownPaymentCreditNoteACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessDownPaymentCreditNoteACount.Location = New System.Drawing.Point(697, 152)
        Me.LblProcessDownPaymentCreditNoteACount.Name = "LblProcessDownPaymentCreditNoteACount"
        Me.LblProcessDownPaymentCreditNoteACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentCreditNoteACount.TabIndex = 133
        Me.LblProcessDownPaymentCreditNoteACount.Text = "0"
        Me.LblProcessDownPaymentCreditNoteACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteTitle
        '
        Me.LblProcessDownPaymentCreditNoteTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteTitle.AutoSize = True
        Me.LblProcessDownPaymentCreditNoteTitle.Location = New System.Drawing.Point(638, 155)
        Me.LblProcessDownPaymentCreditNoteTitle.Name = "LblProcessDownPaymentCreditNoteTitle"
        Me.LblProcessDownPaymentCreditNoteTitle.Size = New System.Drawing.Size(29, 13)
        Me.LblProcessDownPaymentCreditNoteTitle.TabIndex = 132
        Me.LblProcessDownPaymentCreditNoteTitle.Text = "NCA"
        Me.LblProcessDownPaymentCreditNoteTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteTotal
        '
        Me.LblProcessDownPaymentCreditNoteTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProcessDownPaymentCreditNoteTotal.Location = New System.Drawing.Point(890, 152)
        Me.LblProcessDownPaymentCreditNoteTotal.Name = "LblProcessDownPaymentCreditNoteTotal"
        Me.LblProcessDownPaymentCreditNoteTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentCreditNoteTotal.TabIndex = 131
        Me.LblProcessDownPaymentCreditNoteTotal.Text = "0.000"
        Me.LblProcessDownPaymentCreditNoteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentCreditNoteTaxAmount
        '
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Location = New System.Drawing.Point(809, 152)
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Name = "LblProcessDownPaymentCreditNoteTaxAmount"
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentCreditNoteTaxAmount.TabIndex = 130
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Text = "0.000"
        Me.LblProcessDownPaymentCreditNoteTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentCreditNoteAmount
        '
        Me.LblProcessDownPaymentCreditNoteAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblProcessDownPaymentCreditNoteAmount.Location = New System.Drawing.Point(713, 152)
        Me.LblProcessDownPaymentCreditNoteAmount.Name = "LblProcessDownPaymentCreditNoteAmount"
        Me.LblProcessDownPaymentCreditNoteAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentCreditNoteAmount.TabIndex = 129
        Me.LblProcessDownPaymentCreditNoteAmount.Text = "0.000"
        Me.LblProcessDownPaymentCreditNoteAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessTotalTitle
        '
        Me.LblProcessTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTotalTitle.AutoSize = True
        Me.LblProcessTotalTitle.Location = New System.Drawing.Point(934, 103)
        Me.LblProcessTotalTitle.Name = "LblProcessTotalTitle"
        Me.LblProcessTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessTotalTitle.TabIndex = 111
        Me.LblProcessTotalTitle.Text = "Total"
        Me.LblProcessTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessTaxAmountTitle
        '
        Me.LblProcessTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxAmountTitle.AutoSize = True
        Me.LblProcessTaxAmountTitle.Location = New System.Drawing.Point(860, 103)
        Me.LblProcessTaxAmountTitle.Name = "LblProcessTaxAmountTitle"
        Me.LblProcessTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblProcessTaxAmountTitle.TabIndex = 112
        Me.LblProcessTaxAmountTitle.Text = "IVA"
        Me.LblProcessTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessAmountTitle
        '
        Me.LblProcessAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessAmountTitle.AutoSize = True
        Me.LblProcessAmountTitle.Location = New System.Drawing.Point(757, 103)
        Me.LblProcessAmountTitle.Name = "LblProcessAmountTitle"
        Me.LblProcessAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessAmountTitle.TabIndex = 113
        Me.LblProcessAmountTitle.Text = "Valor"
        Me.LblProcessAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessTaxExemption
        '
        Me.LblProcessTaxExemption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxExemption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxExemption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxExemption.Location = New System.Drawing.Point(643, 58)
        Me.LblProcessTaxExemption.Name = "LblProcessTaxExemption"
        Me.LblProcessTaxExemption.Size = New System.Drawing.Size(321, 20)
        Me.LblProcessTaxExemption.TabIndex = 128
        Me.LblProcessTaxExemption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessTaxPercentage
        '
        Me.LblProcessTaxPercentage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxPercentage.Location = New System.Drawing.Point(643, 29)
        Me.LblProcessTaxPercentage.Name = "LblProcessTaxPercentage"
        Me.LblProcessTaxPercentage.Size = New System.Drawing.Size(131, 20)
        Me.LblProcessTaxPercentage.TabIndex = 127
        Me.LblProcessTaxPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessSeller
        '
        Me.LblProcessSeller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessSeller.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeller.Location = New System.Drawing.Point(6, 152)
        Me.LblProcessSeller.Name = "LblProcessSeller"
        Me.LblProcessSeller.Size = New System.Drawing.Size(228, 20)
        Me.LblProcessSeller.TabIndex = 126
        Me.LblProcessSeller.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessName
        '
        Me.LblProcessName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessName.Location = New System.Drawing.Point(112, 16)
        Me.LblProcessName.Name = "LblProcessName"
        Me.LblProcessName.Size = New System.Drawing.Size(441, 20)
        Me.LblProcessName.TabIndex = 125
        Me.LblProcessName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpCustomer
        '
        Me.GrpCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCustomer.Controls.Add(Me.LblCustomerAddress)
        Me.GrpCustomer.Controls.Add(Me.LblCustomer)
        Me.GrpCustomer.Location = New System.Drawing.Point(6, 42)
        Me.GrpCustomer.Name = "GrpCustomer"
        Me.GrpCustomer.Size = New System.Drawing.Size(613, 94)
        Me.GrpCustomer.TabIndex = 124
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
        Me.LblProcessIsActive.Location = New System.Drawing.Point(583, 16)
        Me.LblProcessIsActive.Name = "LblProcessIsActive"
        Me.LblProcessIsActive.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessIsActive.TabIndex = 123
        Me.LblProcessIsActive.Text = "T"
        Me.LblProcessIsActive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessStatus
        '
        Me.LblProcessStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessStatus.ForeColor = System.Drawing.Color.Silver
        Me.LblProcessStatus.Location = New System.Drawing.Point(604, 16)
        Me.LblProcessStatus.Name = "LblProcessStatus"
        Me.LblProcessStatus.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessStatus.TabIndex = 122
        Me.LblProcessStatus.Text = "A"
        Me.LblProcessStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceCount
        '
        Me.LblProcessDownPaymentInvoiceCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessDownPaymentInvoiceCount.Location = New System.Drawing.Point(671, 129)
        Me.LblProcessDownPaymentInvoiceCount.Name = "LblProcessDownPaymentInvoiceCount"
        Me.LblProcessDownPaymentInvoiceCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceCount.TabIndex = 120
        Me.LblProcessDownPaymentInvoiceCount.Text = "0"
        Me.LblProcessDownPaymentInvoiceCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceNCount
        '
        Me.LblProcessDownPaymentInvoiceNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessDownPaymentInvoiceNCount.Location = New System.Drawing.Point(684, 129)
        Me.LblProcessDownPaymentInvoiceNCount.Name = "LblProcessDownPaymentInvoiceNCount"
        Me.LblProcessDownPaymentInvoiceNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceNCount.TabIndex = 119
        Me.LblProcessDownPaymentInvoiceNCount.Text = "0"
        Me.LblProcessDownPaymentInvoiceNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceACount
        '
        Me.LblProcessDownPaymentInvoiceACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessDownPaymentInvoiceACount.Location = New System.Drawing.Point(697, 129)
        Me.LblProcessDownPaymentInvoiceACount.Name = "LblProcessDownPaymentInvoiceACount"
        Me.LblProcessDownPaymentInvoiceACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceACount.TabIndex = 118
        Me.LblProcessDownPaymentInvoiceACount.Text = "0"
        Me.LblProcessDownPaymentInvoiceACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceTitle
        '
        Me.LblProcessDownPaymentInvoiceTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTitle.AutoSize = True
        Me.LblProcessDownPaymentInvoiceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTitle.Location = New System.Drawing.Point(640, 132)
        Me.LblProcessDownPaymentInvoiceTitle.Name = "LblProcessDownPaymentInvoiceTitle"
        Me.LblProcessDownPaymentInvoiceTitle.Size = New System.Drawing.Size(27, 13)
        Me.LblProcessDownPaymentInvoiceTitle.TabIndex = 117
        Me.LblProcessDownPaymentInvoiceTitle.Text = "FTA"
        Me.LblProcessDownPaymentInvoiceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceTotal
        '
        Me.LblProcessDownPaymentInvoiceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProcessDownPaymentInvoiceTotal.Location = New System.Drawing.Point(890, 129)
        Me.LblProcessDownPaymentInvoiceTotal.Name = "LblProcessDownPaymentInvoiceTotal"
        Me.LblProcessDownPaymentInvoiceTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceTotal.TabIndex = 116
        Me.LblProcessDownPaymentInvoiceTotal.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentInvoiceTaxAmount
        '
        Me.LblProcessDownPaymentInvoiceTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblProcessDownPaymentInvoiceTaxAmount.Location = New System.Drawing.Point(809, 129)
        Me.LblProcessDownPaymentInvoiceTaxAmount.Name = "LblProcessDownPaymentInvoiceTaxAmount"
        Me.LblProcessDownPaymentInvoiceTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceTaxAmount.TabIndex = 115
        Me.LblProcessDownPaymentInvoiceTaxAmount.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentInvoiceAmount
        '
        Me.LblProcessDownPaymentInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblProcessDownPaymentInvoiceAmount.Location = New System.Drawing.Point(713, 129)
        Me.LblProcessDownPaymentInvoiceAmount.Name = "LblProcessDownPaymentInvoiceAmount"
        Me.LblProcessDownPaymentInvoiceAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceAmount.TabIndex = 114
        Me.LblProcessDownPaymentInvoiceAmount.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessEndDateTitle
        '
        Me.LblProcessEndDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessEndDateTitle.AutoSize = True
        Me.LblProcessEndDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessEndDateTitle.Location = New System.Drawing.Point(941, 16)
        Me.LblProcessEndDateTitle.Name = "LblProcessEndDateTitle"
        Me.LblProcessEndDateTitle.Size = New System.Drawing.Size(23, 13)
        Me.LblProcessEndDateTitle.TabIndex = 109
        Me.LblProcessEndDateTitle.Text = "Fim"
        Me.LblProcessEndDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessBeginDateTitle
        '
        Me.LblProcessBeginDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDateTitle.AutoSize = True
        Me.LblProcessBeginDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessBeginDateTitle.Location = New System.Drawing.Point(819, 16)
        Me.LblProcessBeginDateTitle.Name = "LblProcessBeginDateTitle"
        Me.LblProcessBeginDateTitle.Size = New System.Drawing.Size(34, 13)
        Me.LblProcessBeginDateTitle.TabIndex = 108
        Me.LblProcessBeginDateTitle.Text = "Início"
        Me.LblProcessBeginDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessBeginDate
        '
        Me.LblProcessBeginDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDate.ForeColor = System.Drawing.Color.Green
        Me.LblProcessBeginDate.Location = New System.Drawing.Point(816, 29)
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
        Me.LblProcessEndDate.Location = New System.Drawing.Point(901, 29)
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
        Me.LblProcessTaxPercentageTitle.Location = New System.Drawing.Point(739, 16)
        Me.LblProcessTaxPercentageTitle.Name = "LblProcessTaxPercentageTitle"
        Me.LblProcessTaxPercentageTitle.Size = New System.Drawing.Size(35, 13)
        Me.LblProcessTaxPercentageTitle.TabIndex = 110
        Me.LblProcessTaxPercentageTitle.Text = "% IVA"
        Me.LblProcessTaxPercentageTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessConstructionTitle
        '
        Me.LblProcessConstructionTitle.AutoSize = True
        Me.LblProcessConstructionTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstructionTitle.Location = New System.Drawing.Point(240, 140)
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
        Me.LblProcessSellerTitle.Location = New System.Drawing.Point(4, 138)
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
        Me.LblProcessCurrencyTitle.Location = New System.Drawing.Point(585, 140)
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
        Me.LblProcessCurrency.Location = New System.Drawing.Point(559, 152)
        Me.LblProcessCurrency.Name = "LblProcessCurrency"
        Me.LblProcessCurrency.Size = New System.Drawing.Size(60, 20)
        Me.LblProcessCurrency.TabIndex = 101
        Me.LblProcessCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessConstruction
        '
        Me.LblProcessConstruction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessConstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstruction.Location = New System.Drawing.Point(240, 152)
        Me.LblProcessConstruction.Name = "LblProcessConstruction"
        Me.LblProcessConstruction.Size = New System.Drawing.Size(313, 20)
        Me.LblProcessConstruction.TabIndex = 104
        Me.LblProcessConstruction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessCode
        '
        Me.LblProcessCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCode.Location = New System.Drawing.Point(6, 16)
        Me.LblProcessCode.Name = "LblProcessCode"
        Me.LblProcessCode.Size = New System.Drawing.Size(100, 20)
        Me.LblProcessCode.TabIndex = 100
        Me.LblProcessCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessSeparator
        '
        Me.LblProcessSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblProcessSeparator.Location = New System.Drawing.Point(641, 107)
        Me.LblProcessSeparator.Name = "LblProcessSeparator"
        Me.LblProcessSeparator.Size = New System.Drawing.Size(333, 20)
        Me.LblProcessSeparator.TabIndex = 121
        Me.LblProcessSeparator.Text = "_____________________________________________________"
        Me.LblProcessSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GrpDocumentLines
        '
        Me.GrpDocumentLines.Controls.Add(Me.DgvDocumentLines)
        Me.GrpDocumentLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocumentLines.Location = New System.Drawing.Point(35, 243)
        Me.GrpDocumentLines.Name = "GrpDocumentLines"
        Me.GrpDocumentLines.Size = New System.Drawing.Size(628, 174)
        Me.GrpDocumentLines.TabIndex = 14
        Me.GrpDocumentLines.TabStop = False
        Me.GrpDocumentLines.Text = "Nota de Crédito de Adiantamento (Corpo)"
        '
        'DgvDocumentLines
        '
        Me.DgvDocumentLines.AllowUserToAddRows = False
        Me.DgvDocumentLines.AllowUserToDeleteRows = False
        Me.DgvDocumentLines.AllowUserToResizeColumns = False
        Me.DgvDocumentLines.AllowUserToResizeRows = False
        Me.DgvDocumentLines.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.DgvDocumentLines.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvDocumentLines.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvDocumentLines.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvDocumentLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDocumentLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcID, Me.DgcCod_Prod, Me.DgcDescricao, Me.DgcPrecoBase, Me.DgcValor_Iva})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvDocumentLines.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvDocumentLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDocumentLines.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvDocumentLines.EnableHeadersVisualStyles = False
        Me.DgvDocumentLines.Location = New System.Drawing.Point(3, 16)
        Me.DgvDocumentLines.MultiSelect = False
        Me.DgvDocumentLines.Name = "DgvDocumentLines"
        Me.DgvDocumentLines.ReadOnly = True
        Me.DgvDocumentLines.RowHeadersVisible = False
        Me.DgvDocumentLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDocumentLines.Size = New System.Drawing.Size(622, 155)
        Me.DgvDocumentLines.TabIndex = 1
        '
        'DgcID
        '
        Me.DgcID.HeaderText = "ID"
        Me.DgcID.Name = "DgcID"
        Me.DgcID.ReadOnly = True
        Me.DgcID.Visible = False
        '
        'DgcCod_Prod
        '
        Me.DgcCod_Prod.HeaderText = "Produto"
        Me.DgcCod_Prod.Name = "DgcCod_Prod"
        Me.DgcCod_Prod.ReadOnly = True
        '
        'DgcDescricao
        '
        Me.DgcDescricao.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcDescricao.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgcDescricao.HeaderText = "Descrição"
        Me.DgcDescricao.Name = "DgcDescricao"
        Me.DgcDescricao.ReadOnly = True
        '
        'DgcPrecoBase
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPrecoBase.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgcPrecoBase.HeaderText = "Valor"
        Me.DgcPrecoBase.Name = "DgcPrecoBase"
        Me.DgcPrecoBase.ReadOnly = True
        Me.DgcPrecoBase.Width = 60
        '
        'DgcValor_Iva
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcValor_Iva.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgcValor_Iva.HeaderText = "IVA"
        Me.DgcValor_Iva.Name = "DgcValor_Iva"
        Me.DgcValor_Iva.ReadOnly = True
        Me.DgcValor_Iva.Width = 60
        '
        'GrpComments
        '
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.GrpComments, 2)
        Me.GrpComments.Controls.Add(Me.TxtComments)
        Me.GrpComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpComments.Location = New System.Drawing.Point(35, 423)
        Me.GrpComments.Name = "GrpComments"
        Me.GrpComments.Size = New System.Drawing.Size(970, 69)
        Me.GrpComments.TabIndex = 16
        Me.GrpComments.TabStop = False
        Me.GrpComments.Text = "Observações"
        '
        'TxtComments
        '
        Me.TxtComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComments.Location = New System.Drawing.Point(3, 16)
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.Size = New System.Drawing.Size(964, 50)
        Me.TxtComments.TabIndex = 117
        '
        'GrpDocument
        '
        Me.GrpDocument.Controls.Add(Me.LblDocumentSerie)
        Me.GrpDocument.Controls.Add(Me.LblDocumentSerieTitle)
        Me.GrpDocument.Controls.Add(Me.LblDocumentCode)
        Me.GrpDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocument.Location = New System.Drawing.Point(35, 183)
        Me.GrpDocument.Name = "GrpDocument"
        Me.GrpDocument.Size = New System.Drawing.Size(628, 54)
        Me.GrpDocument.TabIndex = 17
        Me.GrpDocument.TabStop = False
        Me.GrpDocument.Text = "Nota de Crédito de Adiantamento (Cabeçalho)"
        '
        'LblDocumentSerie
        '
        Me.LblDocumentSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentSerie.Location = New System.Drawing.Point(522, 27)
        Me.LblDocumentSerie.Name = "LblDocumentSerie"
        Me.LblDocumentSerie.Size = New System.Drawing.Size(100, 20)
        Me.LblDocumentSerie.TabIndex = 120
        Me.LblDocumentSerie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDocumentSerieTitle
        '
        Me.LblDocumentSerieTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDocumentSerieTitle.AutoSize = True
        Me.LblDocumentSerieTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentSerieTitle.Location = New System.Drawing.Point(520, 14)
        Me.LblDocumentSerieTitle.Name = "LblDocumentSerieTitle"
        Me.LblDocumentSerieTitle.Size = New System.Drawing.Size(26, 12)
        Me.LblDocumentSerieTitle.TabIndex = 119
        Me.LblDocumentSerieTitle.Text = "Série"
        Me.LblDocumentSerieTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblDocumentCode
        '
        Me.LblDocumentCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentCode.Location = New System.Drawing.Point(6, 27)
        Me.LblDocumentCode.Name = "LblDocumentCode"
        Me.LblDocumentCode.Size = New System.Drawing.Size(100, 20)
        Me.LblDocumentCode.TabIndex = 118
        Me.LblDocumentCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpValues
        '
        Me.GrpValues.Controls.Add(Me.LblStatusAborted)
        Me.GrpValues.Controls.Add(Me.LblValuesSeparator)
        Me.GrpValues.Controls.Add(Me.LblValuesAmountTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTaxAmountTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTaxAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesTotalTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTotal)
        Me.GrpValues.Controls.Add(Me.LblValuesIssueDateTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesIssueDate)
        Me.GrpValues.Controls.Add(Me.LblValuesAmount)
        Me.GrpValues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpValues.Location = New System.Drawing.Point(669, 183)
        Me.GrpValues.Name = "GrpValues"
        Me.TblDPDownPaymentCreditNote.SetRowSpan(Me.GrpValues, 2)
        Me.GrpValues.Size = New System.Drawing.Size(336, 234)
        Me.GrpValues.TabIndex = 18
        Me.GrpValues.TabStop = False
        '
        'LblStatusAborted
        '
        Me.LblStatusAborted.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusAborted.BackColor = System.Drawing.Color.Red
        Me.LblStatusAborted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStatusAborted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatusAborted.ForeColor = System.Drawing.Color.White
        Me.LblStatusAborted.Location = New System.Drawing.Point(6, 16)
        Me.LblStatusAborted.Name = "LblStatusAborted"
        Me.LblStatusAborted.Size = New System.Drawing.Size(134, 20)
        Me.LblStatusAborted.TabIndex = 131
        Me.LblStatusAborted.Text = "ANULADO"
        Me.LblStatusAborted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblStatusAborted.Visible = False
        '
        'LblValuesSeparator
        '
        Me.LblValuesSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesSeparator.Location = New System.Drawing.Point(0, 174)
        Me.LblValuesSeparator.Name = "LblValuesSeparator"
        Me.LblValuesSeparator.Size = New System.Drawing.Size(336, 20)
        Me.LblValuesSeparator.TabIndex = 130
        Me.LblValuesSeparator.Text = "_____________________________________________________"
        Me.LblValuesSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblValuesAmountTitle
        '
        Me.LblValuesAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmountTitle.AutoSize = True
        Me.LblValuesAmountTitle.Location = New System.Drawing.Point(123, 196)
        Me.LblValuesAmountTitle.Name = "LblValuesAmountTitle"
        Me.LblValuesAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesAmountTitle.TabIndex = 129
        Me.LblValuesAmountTitle.Text = "Valor"
        Me.LblValuesAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmountTitle
        '
        Me.LblValuesTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmountTitle.AutoSize = True
        Me.LblValuesTaxAmountTitle.Location = New System.Drawing.Point(225, 196)
        Me.LblValuesTaxAmountTitle.Name = "LblValuesTaxAmountTitle"
        Me.LblValuesTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblValuesTaxAmountTitle.TabIndex = 128
        Me.LblValuesTaxAmountTitle.Text = "IVA"
        Me.LblValuesTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmount
        '
        Me.LblValuesTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTaxAmount.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesTaxAmount.Location = New System.Drawing.Point(174, 209)
        Me.LblValuesTaxAmount.Name = "LblValuesTaxAmount"
        Me.LblValuesTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTaxAmount.TabIndex = 127
        Me.LblValuesTaxAmount.Text = "0.00"
        Me.LblValuesTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesTotalTitle
        '
        Me.LblValuesTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotalTitle.AutoSize = True
        Me.LblValuesTotalTitle.Location = New System.Drawing.Point(299, 196)
        Me.LblValuesTotalTitle.Name = "LblValuesTotalTitle"
        Me.LblValuesTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesTotalTitle.TabIndex = 126
        Me.LblValuesTotalTitle.Text = "Total"
        Me.LblValuesTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTotal
        '
        Me.LblValuesTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblValuesTotal.Location = New System.Drawing.Point(255, 209)
        Me.LblValuesTotal.Name = "LblValuesTotal"
        Me.LblValuesTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTotal.TabIndex = 125
        Me.LblValuesTotal.Text = "0.00"
        Me.LblValuesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesIssueDateTitle
        '
        Me.LblValuesIssueDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDateTitle.AutoSize = True
        Me.LblValuesIssueDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDateTitle.Location = New System.Drawing.Point(284, 20)
        Me.LblValuesIssueDateTitle.Name = "LblValuesIssueDateTitle"
        Me.LblValuesIssueDateTitle.Size = New System.Drawing.Size(46, 13)
        Me.LblValuesIssueDateTitle.TabIndex = 124
        Me.LblValuesIssueDateTitle.Text = "Emissão"
        Me.LblValuesIssueDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesIssueDate
        '
        Me.LblValuesIssueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDate.ForeColor = System.Drawing.Color.Green
        Me.LblValuesIssueDate.Location = New System.Drawing.Point(258, 33)
        Me.LblValuesIssueDate.Name = "LblValuesIssueDate"
        Me.LblValuesIssueDate.Size = New System.Drawing.Size(72, 20)
        Me.LblValuesIssueDate.TabIndex = 123
        Me.LblValuesIssueDate.Text = "____-__-__"
        Me.LblValuesIssueDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesAmount
        '
        Me.LblValuesAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesAmount.ForeColor = System.Drawing.Color.Maroon
        Me.LblValuesAmount.Location = New System.Drawing.Point(79, 209)
        Me.LblValuesAmount.Name = "LblValuesAmount"
        Me.LblValuesAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesAmount.TabIndex = 132
        Me.LblValuesAmount.Text = "0.00"
        Me.LblValuesAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmDPDownPaymentCreditNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 521)
        Me.Controls.Add(Me.TblDPDownPaymentCreditNote)
        Me.Name = "FrmDPDownPaymentCreditNote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adiantamentos .: Nota de Crédito de Adiantamento"
        Me.TblDPDownPaymentCreditNote.ResumeLayout(False)
        Me.TblDPDownPaymentCreditNote.PerformLayout()
        Me.StaMain.ResumeLayout(False)
        Me.StaMain.PerformLayout()
        Me.TlbMain.ResumeLayout(False)
        Me.TlbMain.PerformLayout()
        Me.GrpProcess.ResumeLayout(False)
        Me.GrpProcess.PerformLayout()
        Me.GrpCustomer.ResumeLayout(False)
        Me.GrpDocumentLines.ResumeLayout(False)
        CType(Me.DgvDocumentLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpComments.ResumeLayout(False)
        Me.GrpDocument.ResumeLayout(False)
        Me.GrpDocument.PerformLayout()
        Me.GrpValues.ResumeLayout(False)
        Me.GrpValues.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TblDPDownPaymentCreditNote As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents StaMain As System.Windows.Forms.StatusStrip
    Friend WithEvents LblMainCreated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeleted As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GrpProcess As System.Windows.Forms.GroupBox
    Friend WithEvents LblProcessTotalTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxExemption As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxPercentage As System.Windows.Forms.Label
    Friend WithEvents LblProcessSeller As System.Windows.Forms.Label
    Friend WithEvents LblProcessName As System.Windows.Forms.Label
    Friend WithEvents GrpCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents LblCustomerAddress As System.Windows.Forms.Label
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents LblProcessIsActive As System.Windows.Forms.Label
    Friend WithEvents LblProcessStatus As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceNCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceACount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceTotal As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceAmount As System.Windows.Forms.Label
    Friend WithEvents LblProcessEndDateTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessBeginDateTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessBeginDate As System.Windows.Forms.Label
    Friend WithEvents LblProcessEndDate As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxPercentageTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessConstructionTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessSellerTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessCurrencyTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessCurrency As System.Windows.Forms.Label
    Friend WithEvents LblProcessConstruction As System.Windows.Forms.Label
    Friend WithEvents LblProcessCode As System.Windows.Forms.Label
    Friend WithEvents LblProcessSeparator As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteNCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteACount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteTotal As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteAmount As System.Windows.Forms.Label
    Friend WithEvents GrpComments As System.Windows.Forms.GroupBox
    Friend WithEvents TxtComments As System.Windows.Forms.Label
    Friend WithEvents BtnPrint As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents BtnPrintLogo1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPrintLogo0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrpDocumentLines As System.Windows.Forms.GroupBox
    Friend WithEvents GrpDocument As System.Windows.Forms.GroupBox
    Friend WithEvents LblDocumentSerie As System.Windows.Forms.Label
    Friend WithEvents LblDocumentSerieTitle As System.Windows.Forms.Label
    Friend WithEvents LblDocumentCode As System.Windows.Forms.Label
    Friend WithEvents GrpValues As System.Windows.Forms.GroupBox
    Friend WithEvents LblStatusAborted As System.Windows.Forms.Label
    Friend WithEvents LblValuesSeparator As System.Windows.Forms.Label
    Friend WithEvents LblValuesAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesTaxAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblValuesTotalTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesTotal As System.Windows.Forms.Label
    Friend WithEvents LblValuesIssueDateTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesIssueDate As System.Windows.Forms.Label
    Friend WithEvents LblValuesAmount As System.Windows.Forms.Label
    Friend WithEvents DgvDocumentLines As System.Windows.Forms.DataGridView
    Friend WithEvents DgcID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcCod_Prod As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcDescricao As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcPrecoBase As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcValor_Iva As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
End Class
