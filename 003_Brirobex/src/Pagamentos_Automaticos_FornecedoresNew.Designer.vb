Partial Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: o procedimento abaixo é exigido pelo Windows Form Designer
    'pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim LblPagamentoCodigo As System.Windows.Forms.Label
        Dim LblPagamentoDataEmissao As System.Windows.Forms.Label
        Dim LblPagamentoEntidade As System.Windows.Forms.Label
        Dim LblPagamentoDocumentoBanco As System.Windows.Forms.Label
        Dim LblPagamentoTransferenciaNib As System.Windows.Forms.Label
        Dim LblPagamentoValor As System.Windows.Forms.Label
        Dim LblPagamentoDescontos As System.Windows.Forms.Label
        Dim LblPagamentoValorAtribuido As System.Windows.Forms.Label
        Dim LblPagamentoValorNaoAtribuido As System.Windows.Forms.Label
        Dim LblPagamentoCreditoAnterior As System.Windows.Forms.Label
        Dim LblPagamentoCriado As System.Windows.Forms.Label
        Dim LblPagamentoModificado As System.Windows.Forms.Label
        Dim LblPagamentoDescricao As System.Windows.Forms.Label
        Dim LblPagamentoDocumentoData As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pagamentos_Automaticos_FornecedoresNew))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblPagamentoDocumentoCodigo = New System.Windows.Forms.Label()
        Me.GrpFornecedores = New System.Windows.Forms.GroupBox()
        Me.DgvFornecedores = New System.Windows.Forms.DataGridView()
        Me.MnuFornecedores = New System.Windows.Forms.MenuStrip()
        Me.LblFornecedoresFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtFornecedoresFind = New System.Windows.Forms.ToolStripTextBox()
        Me.GrpDocumentos = New System.Windows.Forms.GroupBox()
        Me.DgvFornecedorDocumentos = New System.Windows.Forms.DataGridView()
        Me.DgvPagamentos = New System.Windows.Forms.DataGridView()
        Me.MnuPagamentosContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BtnPagamentosAnexoCreate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnPagamentosAnexoView = New System.Windows.Forms.ToolStripMenuItem()
        Me.TstPagamentos = New System.Windows.Forms.ToolStrip()
        Me.BtnToolbarCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarRemove = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarCompute = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.BtnToolbarPrintLogo1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnToolbarPrintLogo0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnToolbarPrintList = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnToolbarReport = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarCancel = New System.Windows.Forms.ToolStripButton()
        Me.PnlList = New System.Windows.Forms.Panel()
        Me.MnuPagamentos = New System.Windows.Forms.MenuStrip()
        Me.LblPagamentosFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtPagamentosFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.CmbPagamentosMesesFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.CmbPagamentosAnosFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.LblPagamentoPaymentStatus = New System.Windows.Forms.Label()
        Me.TxtPagamentoDescricao = New System.Windows.Forms.TextBox()
        Me.BtnPagamentoValorUnlock = New System.Windows.Forms.Button()
        Me.TxtPagamentoModificado = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoCriado = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoCredito = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoValorNaoAtribuido = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoValorAtribuido = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoDescontos = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoEntidadeNome = New System.Windows.Forms.TextBox()
        Me.DgvPagamentoDocumentos = New System.Windows.Forms.DataGridView()
        Me.GrpPagamentoTipo = New System.Windows.Forms.GroupBox()
        Me.RadPagamentoTipoMultibanco = New System.Windows.Forms.RadioButton()
        Me.RadPagamentoTipoConta = New System.Windows.Forms.RadioButton()
        Me.RadPagamentoTipoTransferencia = New System.Windows.Forms.RadioButton()
        Me.RadPagamentoTipoEncontroContas = New System.Windows.Forms.RadioButton()
        Me.RadPagamentoTipoCheque = New System.Windows.Forms.RadioButton()
        Me.RadPagamentoTipoNumerario = New System.Windows.Forms.RadioButton()
        Me.RadPagamentoTipoDebitoConta = New System.Windows.Forms.RadioButton()
        Me.RadPagamentoTipoLetra = New System.Windows.Forms.RadioButton()
        Me.GrpPagamentoTransferencia = New System.Windows.Forms.GroupBox()
        Me.TxtPagamentoTransferenciaNib = New System.Windows.Forms.TextBox()
        Me.GrpPagamentoDocumento = New System.Windows.Forms.GroupBox()
        Me.BtnPagamentoDocumento = New DevComponents.DotNetBar.ButtonX()
        Me.DtpPagamentoDocumentoData = New System.Windows.Forms.DateTimePicker()
        Me.CmbPagamentoDocumentoBanco = New System.Windows.Forms.ComboBox()
        Me.TxtPagamentoDocumentoCodigo = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoCodigo = New System.Windows.Forms.TextBox()
        Me.TxtPagamentoEntidadeCodigo = New System.Windows.Forms.TextBox()
        Me.DtpPagamentoDataEmissao = New System.Windows.Forms.DateTimePicker()
        Me.TxtPagamentoValor = New System.Windows.Forms.TextBox()
        Me.PnlTransition = New System.Windows.Forms.Panel()
        Me.LblFornecedorDividaValue = New System.Windows.Forms.Label()
        Me.LblDocumentoDividaValue = New System.Windows.Forms.Label()
        Me.LblDocumentoDividaCurrency = New System.Windows.Forms.Label()
        Me.LblDocumentoDividaPercentValue = New System.Windows.Forms.Label()
        Me.LblFornecedorDividaCurrency = New System.Windows.Forms.Label()
        Me.LblFornecedorDivida = New System.Windows.Forms.Label()
        Me.LblDocumentoDividaPercent = New System.Windows.Forms.Label()
        Me.LblDocumentoDivida = New System.Windows.Forms.Label()
        Me.BtnValorPagamentoUnlock = New System.Windows.Forms.Button()
        Me.BtnToolbarEmail = New System.Windows.Forms.ToolStripButton()
        LblPagamentoCodigo = New System.Windows.Forms.Label()
        LblPagamentoDataEmissao = New System.Windows.Forms.Label()
        LblPagamentoEntidade = New System.Windows.Forms.Label()
        LblPagamentoDocumentoBanco = New System.Windows.Forms.Label()
        LblPagamentoTransferenciaNib = New System.Windows.Forms.Label()
        LblPagamentoValor = New System.Windows.Forms.Label()
        LblPagamentoDescontos = New System.Windows.Forms.Label()
        LblPagamentoValorAtribuido = New System.Windows.Forms.Label()
        LblPagamentoValorNaoAtribuido = New System.Windows.Forms.Label()
        LblPagamentoCreditoAnterior = New System.Windows.Forms.Label()
        LblPagamentoCriado = New System.Windows.Forms.Label()
        LblPagamentoModificado = New System.Windows.Forms.Label()
        LblPagamentoDescricao = New System.Windows.Forms.Label()
        LblPagamentoDocumentoData = New System.Windows.Forms.Label()
        Me.GrpFornecedores.SuspendLayout()
        CType(Me.DgvFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuFornecedores.SuspendLayout()
        Me.GrpDocumentos.SuspendLayout()
        CType(Me.DgvFornecedorDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuPagamentosContext.SuspendLayout()
        Me.TstPagamentos.SuspendLayout()
        Me.PnlList.SuspendLayout()
        Me.MnuPagamentos.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        CType(Me.DgvPagamentoDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPagamentoTipo.SuspendLayout()
        Me.GrpPagamentoTransferencia.SuspendLayout()
        Me.GrpPagamentoDocumento.SuspendLayout()
        Me.PnlTransition.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblPagamentoCodigo
        '
        resources.ApplyResources(LblPagamentoCodigo, "LblPagamentoCodigo")
        LblPagamentoCodigo.ForeColor = System.Drawing.Color.Black
        LblPagamentoCodigo.Name = "LblPagamentoCodigo"
        '
        'LblPagamentoDataEmissao
        '
        resources.ApplyResources(LblPagamentoDataEmissao, "LblPagamentoDataEmissao")
        LblPagamentoDataEmissao.ForeColor = System.Drawing.Color.Black
        LblPagamentoDataEmissao.Name = "LblPagamentoDataEmissao"
        '
        'LblPagamentoEntidade
        '
        resources.ApplyResources(LblPagamentoEntidade, "LblPagamentoEntidade")
        LblPagamentoEntidade.ForeColor = System.Drawing.Color.Black
        LblPagamentoEntidade.Name = "LblPagamentoEntidade"
        '
        'LblPagamentoDocumentoBanco
        '
        resources.ApplyResources(LblPagamentoDocumentoBanco, "LblPagamentoDocumentoBanco")
        LblPagamentoDocumentoBanco.ForeColor = System.Drawing.Color.Black
        LblPagamentoDocumentoBanco.Name = "LblPagamentoDocumentoBanco"
        '
        'LblPagamentoTransferenciaNib
        '
        resources.ApplyResources(LblPagamentoTransferenciaNib, "LblPagamentoTransferenciaNib")
        LblPagamentoTransferenciaNib.ForeColor = System.Drawing.Color.Black
        LblPagamentoTransferenciaNib.Name = "LblPagamentoTransferenciaNib"
        '
        'LblPagamentoValor
        '
        resources.ApplyResources(LblPagamentoValor, "LblPagamentoValor")
        LblPagamentoValor.ForeColor = System.Drawing.Color.Black
        LblPagamentoValor.Name = "LblPagamentoValor"
        '
        'LblPagamentoDescontos
        '
        resources.ApplyResources(LblPagamentoDescontos, "LblPagamentoDescontos")
        LblPagamentoDescontos.Name = "LblPagamentoDescontos"
        '
        'LblPagamentoValorAtribuido
        '
        resources.ApplyResources(LblPagamentoValorAtribuido, "LblPagamentoValorAtribuido")
        LblPagamentoValorAtribuido.ForeColor = System.Drawing.Color.Black
        LblPagamentoValorAtribuido.Name = "LblPagamentoValorAtribuido"
        '
        'LblPagamentoValorNaoAtribuido
        '
        resources.ApplyResources(LblPagamentoValorNaoAtribuido, "LblPagamentoValorNaoAtribuido")
        LblPagamentoValorNaoAtribuido.ForeColor = System.Drawing.Color.Black
        LblPagamentoValorNaoAtribuido.Name = "LblPagamentoValorNaoAtribuido"
        '
        'LblPagamentoCreditoAnterior
        '
        resources.ApplyResources(LblPagamentoCreditoAnterior, "LblPagamentoCreditoAnterior")
        LblPagamentoCreditoAnterior.ForeColor = System.Drawing.Color.Black
        LblPagamentoCreditoAnterior.Name = "LblPagamentoCreditoAnterior"
        '
        'LblPagamentoCriado
        '
        resources.ApplyResources(LblPagamentoCriado, "LblPagamentoCriado")
        LblPagamentoCriado.Name = "LblPagamentoCriado"
        '
        'LblPagamentoModificado
        '
        resources.ApplyResources(LblPagamentoModificado, "LblPagamentoModificado")
        LblPagamentoModificado.Name = "LblPagamentoModificado"
        '
        'LblPagamentoDescricao
        '
        resources.ApplyResources(LblPagamentoDescricao, "LblPagamentoDescricao")
        LblPagamentoDescricao.ForeColor = System.Drawing.Color.Black
        LblPagamentoDescricao.Name = "LblPagamentoDescricao"
        '
        'LblPagamentoDocumentoData
        '
        resources.ApplyResources(LblPagamentoDocumentoData, "LblPagamentoDocumentoData")
        LblPagamentoDocumentoData.Name = "LblPagamentoDocumentoData"
        '
        'LblPagamentoDocumentoCodigo
        '
        resources.ApplyResources(Me.LblPagamentoDocumentoCodigo, "LblPagamentoDocumentoCodigo")
        Me.LblPagamentoDocumentoCodigo.ForeColor = System.Drawing.Color.Black
        Me.LblPagamentoDocumentoCodigo.Name = "LblPagamentoDocumentoCodigo"
        '
        'GrpFornecedores
        '
        Me.GrpFornecedores.BackColor = System.Drawing.Color.Transparent
        Me.GrpFornecedores.Controls.Add(Me.DgvFornecedores)
        Me.GrpFornecedores.Controls.Add(Me.MnuFornecedores)
        Me.GrpFornecedores.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GrpFornecedores, "GrpFornecedores")
        Me.GrpFornecedores.Name = "GrpFornecedores"
        Me.GrpFornecedores.TabStop = False
        '
        'DgvFornecedores
        '
        Me.DgvFornecedores.AllowUserToAddRows = False
        Me.DgvFornecedores.AllowUserToDeleteRows = False
        Me.DgvFornecedores.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Beige
        Me.DgvFornecedores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DgvFornecedores.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvFornecedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvFornecedores.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DgvFornecedores, "DgvFornecedores")
        Me.DgvFornecedores.MultiSelect = False
        Me.DgvFornecedores.Name = "DgvFornecedores"
        Me.DgvFornecedores.ReadOnly = True
        Me.DgvFornecedores.RowHeadersVisible = False
        Me.DgvFornecedores.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvFornecedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'MnuFornecedores
        '
        Me.MnuFornecedores.AllowMerge = False
        resources.ApplyResources(Me.MnuFornecedores, "MnuFornecedores")
        Me.MnuFornecedores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblFornecedoresFind, Me.TxtFornecedoresFind})
        Me.MnuFornecedores.Name = "MnuFornecedores"
        Me.MnuFornecedores.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'LblFornecedoresFind
        '
        Me.LblFornecedoresFind.Image = My.Resources.Resources.find1
        Me.LblFornecedoresFind.Name = "LblFornecedoresFind"
        resources.ApplyResources(Me.LblFornecedoresFind, "LblFornecedoresFind")
        '
        'TxtFornecedoresFind
        '
        resources.ApplyResources(Me.TxtFornecedoresFind, "TxtFornecedoresFind")
        Me.TxtFornecedoresFind.Name = "TxtFornecedoresFind"
        '
        'GrpDocumentos
        '
        resources.ApplyResources(Me.GrpDocumentos, "GrpDocumentos")
        Me.GrpDocumentos.BackColor = System.Drawing.Color.Transparent
        Me.GrpDocumentos.Controls.Add(Me.DgvFornecedorDocumentos)
        Me.GrpDocumentos.ForeColor = System.Drawing.Color.Black
        Me.GrpDocumentos.Name = "GrpDocumentos"
        Me.GrpDocumentos.TabStop = False
        '
        'DgvFornecedorDocumentos
        '
        Me.DgvFornecedorDocumentos.AllowUserToAddRows = False
        Me.DgvFornecedorDocumentos.AllowUserToDeleteRows = False
        Me.DgvFornecedorDocumentos.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Beige
        Me.DgvFornecedorDocumentos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DgvFornecedorDocumentos.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvFornecedorDocumentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DgvFornecedorDocumentos, "DgvFornecedorDocumentos")
        Me.DgvFornecedorDocumentos.Name = "DgvFornecedorDocumentos"
        Me.DgvFornecedorDocumentos.ReadOnly = True
        Me.DgvFornecedorDocumentos.RowHeadersVisible = False
        Me.DgvFornecedorDocumentos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DgvPagamentos
        '
        Me.DgvPagamentos.AllowUserToAddRows = False
        Me.DgvPagamentos.AllowUserToDeleteRows = False
        Me.DgvPagamentos.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Beige
        Me.DgvPagamentos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DgvPagamentos.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvPagamentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvPagamentos.ContextMenuStrip = Me.MnuPagamentosContext
        resources.ApplyResources(Me.DgvPagamentos, "DgvPagamentos")
        Me.DgvPagamentos.MultiSelect = False
        Me.DgvPagamentos.Name = "DgvPagamentos"
        Me.DgvPagamentos.ReadOnly = True
        Me.DgvPagamentos.RowHeadersVisible = False
        Me.DgvPagamentos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvPagamentos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'MnuPagamentosContext
        '
        Me.MnuPagamentosContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPagamentosAnexoCreate, Me.BtnPagamentosAnexoView})
        Me.MnuPagamentosContext.Name = "ContextMenuStrip2"
        resources.ApplyResources(Me.MnuPagamentosContext, "MnuPagamentosContext")
        '
        'BtnPagamentosAnexoCreate
        '
        Me.BtnPagamentosAnexoCreate.Name = "BtnPagamentosAnexoCreate"
        resources.ApplyResources(Me.BtnPagamentosAnexoCreate, "BtnPagamentosAnexoCreate")
        '
        'BtnPagamentosAnexoView
        '
        Me.BtnPagamentosAnexoView.Name = "BtnPagamentosAnexoView"
        resources.ApplyResources(Me.BtnPagamentosAnexoView, "BtnPagamentosAnexoView")
        '
        'TstPagamentos
        '
        Me.TstPagamentos.AllowMerge = False
        Me.TstPagamentos.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TstPagamentos, "TstPagamentos")
        Me.TstPagamentos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TstPagamentos.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TstPagamentos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnToolbarCreate, Me.BtnToolbarSave, Me.BtnToolbarRemove, Me.BtnToolbarCompute, Me.BtnToolbarPrint, Me.BtnToolbarEmail, Me.BtnToolbarReport, Me.BtnToolbarCancel})
        Me.TstPagamentos.Name = "TstPagamentos"
        Me.TstPagamentos.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'BtnToolbarCreate
        '
        Me.BtnToolbarCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarCreate.Image = My.Resources.Resources.add
        resources.ApplyResources(Me.BtnToolbarCreate, "BtnToolbarCreate")
        Me.BtnToolbarCreate.Name = "BtnToolbarCreate"
        '
        'BtnToolbarSave
        '
        Me.BtnToolbarSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarSave.Image = My.Resources.Resources.save
        resources.ApplyResources(Me.BtnToolbarSave, "BtnToolbarSave")
        Me.BtnToolbarSave.Name = "BtnToolbarSave"
        '
        'BtnToolbarRemove
        '
        Me.BtnToolbarRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarRemove.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.BtnToolbarRemove, "BtnToolbarRemove")
        Me.BtnToolbarRemove.Name = "BtnToolbarRemove"
        '
        'BtnToolbarCompute
        '
        Me.BtnToolbarCompute.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarCompute.Image = My.Resources.Resources.xcalc1
        resources.ApplyResources(Me.BtnToolbarCompute, "BtnToolbarCompute")
        Me.BtnToolbarCompute.Name = "BtnToolbarCompute"
        '
        'BtnToolbarPrint
        '
        Me.BtnToolbarPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnToolbarPrintLogo1, Me.BtnToolbarPrintLogo0, Me.BtnToolbarPrintList})
        Me.BtnToolbarPrint.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.BtnToolbarPrint, "BtnToolbarPrint")
        Me.BtnToolbarPrint.Name = "BtnToolbarPrint"
        '
        'BtnToolbarPrintLogo1
        '
        Me.BtnToolbarPrintLogo1.Name = "BtnToolbarPrintLogo1"
        resources.ApplyResources(Me.BtnToolbarPrintLogo1, "BtnToolbarPrintLogo1")
        '
        'BtnToolbarPrintLogo0
        '
        Me.BtnToolbarPrintLogo0.Name = "BtnToolbarPrintLogo0"
        resources.ApplyResources(Me.BtnToolbarPrintLogo0, "BtnToolbarPrintLogo0")
        '
        'BtnToolbarPrintList
        '
        Me.BtnToolbarPrintList.Name = "BtnToolbarPrintList"
        resources.ApplyResources(Me.BtnToolbarPrintList, "BtnToolbarPrintList")
        '
        'BtnToolbarReport
        '
        Me.BtnToolbarReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarReport.Image = My.Resources.Resources.chtDoc
        resources.ApplyResources(Me.BtnToolbarReport, "BtnToolbarReport")
        Me.BtnToolbarReport.Name = "BtnToolbarReport"
        '
        'BtnToolbarCancel
        '
        Me.BtnToolbarCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarCancel.Image = My.Resources.Resources.cancel
        resources.ApplyResources(Me.BtnToolbarCancel, "BtnToolbarCancel")
        Me.BtnToolbarCancel.Name = "BtnToolbarCancel"
        '
        'PnlList
        '
        Me.PnlList.Controls.Add(Me.DgvPagamentos)
        Me.PnlList.Controls.Add(Me.MnuPagamentos)
        resources.ApplyResources(Me.PnlList, "PnlList")
        Me.PnlList.Name = "PnlList"
        '
        'MnuPagamentos
        '
        Me.MnuPagamentos.AllowMerge = False
        resources.ApplyResources(Me.MnuPagamentos, "MnuPagamentos")
        Me.MnuPagamentos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblPagamentosFind, Me.TxtPagamentosFilter, Me.CmbPagamentosMesesFilter, Me.CmbPagamentosAnosFilter})
        Me.MnuPagamentos.Name = "MnuPagamentos"
        Me.MnuPagamentos.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'LblPagamentosFind
        '
        Me.LblPagamentosFind.Image = My.Resources.Resources.find1
        Me.LblPagamentosFind.Name = "LblPagamentosFind"
        resources.ApplyResources(Me.LblPagamentosFind, "LblPagamentosFind")
        '
        'TxtPagamentosFilter
        '
        Me.TxtPagamentosFilter.BackColor = System.Drawing.Color.Beige
        resources.ApplyResources(Me.TxtPagamentosFilter, "TxtPagamentosFilter")
        Me.TxtPagamentosFilter.Name = "TxtPagamentosFilter"
        '
        'CmbPagamentosMesesFilter
        '
        Me.CmbPagamentosMesesFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPagamentosMesesFilter.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.CmbPagamentosMesesFilter.Name = "CmbPagamentosMesesFilter"
        resources.ApplyResources(Me.CmbPagamentosMesesFilter, "CmbPagamentosMesesFilter")
        '
        'CmbPagamentosAnosFilter
        '
        Me.CmbPagamentosAnosFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPagamentosAnosFilter.Name = "CmbPagamentosAnosFilter"
        resources.ApplyResources(Me.CmbPagamentosAnosFilter, "CmbPagamentosAnosFilter")
        '
        'PnlDetail
        '
        Me.PnlDetail.BackColor = System.Drawing.Color.Transparent
        Me.PnlDetail.Controls.Add(Me.LblPagamentoPaymentStatus)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoDescricao)
        Me.PnlDetail.Controls.Add(LblPagamentoDescricao)
        Me.PnlDetail.Controls.Add(Me.BtnPagamentoValorUnlock)
        Me.PnlDetail.Controls.Add(LblPagamentoModificado)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoModificado)
        Me.PnlDetail.Controls.Add(LblPagamentoCriado)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoCriado)
        Me.PnlDetail.Controls.Add(LblPagamentoCreditoAnterior)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoCredito)
        Me.PnlDetail.Controls.Add(LblPagamentoValorNaoAtribuido)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoValorNaoAtribuido)
        Me.PnlDetail.Controls.Add(LblPagamentoValorAtribuido)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoValorAtribuido)
        Me.PnlDetail.Controls.Add(LblPagamentoDescontos)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoDescontos)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoEntidadeNome)
        Me.PnlDetail.Controls.Add(Me.DgvPagamentoDocumentos)
        Me.PnlDetail.Controls.Add(Me.GrpPagamentoTipo)
        Me.PnlDetail.Controls.Add(Me.GrpPagamentoTransferencia)
        Me.PnlDetail.Controls.Add(Me.GrpPagamentoDocumento)
        Me.PnlDetail.Controls.Add(LblPagamentoCodigo)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoCodigo)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoEntidadeCodigo)
        Me.PnlDetail.Controls.Add(LblPagamentoDataEmissao)
        Me.PnlDetail.Controls.Add(Me.DtpPagamentoDataEmissao)
        Me.PnlDetail.Controls.Add(LblPagamentoEntidade)
        Me.PnlDetail.Controls.Add(LblPagamentoValor)
        Me.PnlDetail.Controls.Add(Me.TxtPagamentoValor)
        resources.ApplyResources(Me.PnlDetail, "PnlDetail")
        Me.PnlDetail.Name = "PnlDetail"
        '
        'LblPagamentoPaymentStatus
        '
        resources.ApplyResources(Me.LblPagamentoPaymentStatus, "LblPagamentoPaymentStatus")
        Me.LblPagamentoPaymentStatus.BackColor = System.Drawing.Color.Red
        Me.LblPagamentoPaymentStatus.ForeColor = System.Drawing.Color.White
        Me.LblPagamentoPaymentStatus.Name = "LblPagamentoPaymentStatus"
        '
        'TxtPagamentoDescricao
        '
        resources.ApplyResources(Me.TxtPagamentoDescricao, "TxtPagamentoDescricao")
        Me.TxtPagamentoDescricao.Name = "TxtPagamentoDescricao"
        '
        'BtnPagamentoValorUnlock
        '
        Me.BtnPagamentoValorUnlock.BackgroundImage = My.Resources.Resources.lock
        resources.ApplyResources(Me.BtnPagamentoValorUnlock, "BtnPagamentoValorUnlock")
        Me.BtnPagamentoValorUnlock.FlatAppearance.BorderSize = 0
        Me.BtnPagamentoValorUnlock.ForeColor = System.Drawing.Color.White
        Me.BtnPagamentoValorUnlock.Name = "BtnPagamentoValorUnlock"
        Me.BtnPagamentoValorUnlock.UseVisualStyleBackColor = True
        '
        'TxtPagamentoModificado
        '
        resources.ApplyResources(Me.TxtPagamentoModificado, "TxtPagamentoModificado")
        Me.TxtPagamentoModificado.Name = "TxtPagamentoModificado"
        Me.TxtPagamentoModificado.ReadOnly = True
        '
        'TxtPagamentoCriado
        '
        resources.ApplyResources(Me.TxtPagamentoCriado, "TxtPagamentoCriado")
        Me.TxtPagamentoCriado.Name = "TxtPagamentoCriado"
        Me.TxtPagamentoCriado.ReadOnly = True
        '
        'TxtPagamentoCredito
        '
        resources.ApplyResources(Me.TxtPagamentoCredito, "TxtPagamentoCredito")
        Me.TxtPagamentoCredito.Name = "TxtPagamentoCredito"
        Me.TxtPagamentoCredito.ReadOnly = True
        '
        'TxtPagamentoValorNaoAtribuido
        '
        resources.ApplyResources(Me.TxtPagamentoValorNaoAtribuido, "TxtPagamentoValorNaoAtribuido")
        Me.TxtPagamentoValorNaoAtribuido.Name = "TxtPagamentoValorNaoAtribuido"
        Me.TxtPagamentoValorNaoAtribuido.ReadOnly = True
        '
        'TxtPagamentoValorAtribuido
        '
        resources.ApplyResources(Me.TxtPagamentoValorAtribuido, "TxtPagamentoValorAtribuido")
        Me.TxtPagamentoValorAtribuido.Name = "TxtPagamentoValorAtribuido"
        Me.TxtPagamentoValorAtribuido.ReadOnly = True
        '
        'TxtPagamentoDescontos
        '
        resources.ApplyResources(Me.TxtPagamentoDescontos, "TxtPagamentoDescontos")
        Me.TxtPagamentoDescontos.Name = "TxtPagamentoDescontos"
        Me.TxtPagamentoDescontos.ReadOnly = True
        '
        'TxtPagamentoEntidadeNome
        '
        resources.ApplyResources(Me.TxtPagamentoEntidadeNome, "TxtPagamentoEntidadeNome")
        Me.TxtPagamentoEntidadeNome.Name = "TxtPagamentoEntidadeNome"
        Me.TxtPagamentoEntidadeNome.ReadOnly = True
        '
        'DgvPagamentoDocumentos
        '
        Me.DgvPagamentoDocumentos.AllowUserToAddRows = False
        Me.DgvPagamentoDocumentos.AllowUserToDeleteRows = False
        Me.DgvPagamentoDocumentos.AllowUserToResizeRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Beige
        Me.DgvPagamentoDocumentos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DgvPagamentoDocumentos, "DgvPagamentoDocumentos")
        Me.DgvPagamentoDocumentos.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvPagamentoDocumentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvPagamentoDocumentos.MultiSelect = False
        Me.DgvPagamentoDocumentos.Name = "DgvPagamentoDocumentos"
        Me.DgvPagamentoDocumentos.RowHeadersVisible = False
        Me.DgvPagamentoDocumentos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvPagamentoDocumentos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GrpPagamentoTipo
        '
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoMultibanco)
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoConta)
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoTransferencia)
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoEncontroContas)
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoCheque)
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoNumerario)
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoDebitoConta)
        Me.GrpPagamentoTipo.Controls.Add(Me.RadPagamentoTipoLetra)
        Me.GrpPagamentoTipo.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GrpPagamentoTipo, "GrpPagamentoTipo")
        Me.GrpPagamentoTipo.Name = "GrpPagamentoTipo"
        Me.GrpPagamentoTipo.TabStop = False
        '
        'RadPagamentoTipoMultibanco
        '
        resources.ApplyResources(Me.RadPagamentoTipoMultibanco, "RadPagamentoTipoMultibanco")
        Me.RadPagamentoTipoMultibanco.Name = "RadPagamentoTipoMultibanco"
        Me.RadPagamentoTipoMultibanco.UseVisualStyleBackColor = True
        '
        'RadPagamentoTipoConta
        '
        resources.ApplyResources(Me.RadPagamentoTipoConta, "RadPagamentoTipoConta")
        Me.RadPagamentoTipoConta.Name = "RadPagamentoTipoConta"
        Me.RadPagamentoTipoConta.UseVisualStyleBackColor = True
        '
        'RadPagamentoTipoTransferencia
        '
        Me.RadPagamentoTipoTransferencia.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.RadPagamentoTipoTransferencia, "RadPagamentoTipoTransferencia")
        Me.RadPagamentoTipoTransferencia.Name = "RadPagamentoTipoTransferencia"
        '
        'RadPagamentoTipoEncontroContas
        '
        resources.ApplyResources(Me.RadPagamentoTipoEncontroContas, "RadPagamentoTipoEncontroContas")
        Me.RadPagamentoTipoEncontroContas.Name = "RadPagamentoTipoEncontroContas"
        Me.RadPagamentoTipoEncontroContas.UseVisualStyleBackColor = True
        '
        'RadPagamentoTipoCheque
        '
        Me.RadPagamentoTipoCheque.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.RadPagamentoTipoCheque, "RadPagamentoTipoCheque")
        Me.RadPagamentoTipoCheque.Name = "RadPagamentoTipoCheque"
        '
        'RadPagamentoTipoNumerario
        '
        Me.RadPagamentoTipoNumerario.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.RadPagamentoTipoNumerario, "RadPagamentoTipoNumerario")
        Me.RadPagamentoTipoNumerario.Name = "RadPagamentoTipoNumerario"
        '
        'RadPagamentoTipoDebitoConta
        '
        resources.ApplyResources(Me.RadPagamentoTipoDebitoConta, "RadPagamentoTipoDebitoConta")
        Me.RadPagamentoTipoDebitoConta.Name = "RadPagamentoTipoDebitoConta"
        Me.RadPagamentoTipoDebitoConta.UseVisualStyleBackColor = True
        '
        'RadPagamentoTipoLetra
        '
        Me.RadPagamentoTipoLetra.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.RadPagamentoTipoLetra, "RadPagamentoTipoLetra")
        Me.RadPagamentoTipoLetra.Name = "RadPagamentoTipoLetra"
        '
        'GrpPagamentoTransferencia
        '
        Me.GrpPagamentoTransferencia.Controls.Add(Me.TxtPagamentoTransferenciaNib)
        Me.GrpPagamentoTransferencia.Controls.Add(LblPagamentoTransferenciaNib)
        Me.GrpPagamentoTransferencia.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GrpPagamentoTransferencia, "GrpPagamentoTransferencia")
        Me.GrpPagamentoTransferencia.Name = "GrpPagamentoTransferencia"
        Me.GrpPagamentoTransferencia.TabStop = False
        '
        'TxtPagamentoTransferenciaNib
        '
        resources.ApplyResources(Me.TxtPagamentoTransferenciaNib, "TxtPagamentoTransferenciaNib")
        Me.TxtPagamentoTransferenciaNib.Name = "TxtPagamentoTransferenciaNib"
        '
        'GrpPagamentoDocumento
        '
        Me.GrpPagamentoDocumento.Controls.Add(LblPagamentoDocumentoData)
        Me.GrpPagamentoDocumento.Controls.Add(Me.BtnPagamentoDocumento)
        Me.GrpPagamentoDocumento.Controls.Add(Me.DtpPagamentoDocumentoData)
        Me.GrpPagamentoDocumento.Controls.Add(Me.CmbPagamentoDocumentoBanco)
        Me.GrpPagamentoDocumento.Controls.Add(Me.TxtPagamentoDocumentoCodigo)
        Me.GrpPagamentoDocumento.Controls.Add(LblPagamentoDocumentoBanco)
        Me.GrpPagamentoDocumento.Controls.Add(Me.LblPagamentoDocumentoCodigo)
        Me.GrpPagamentoDocumento.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GrpPagamentoDocumento, "GrpPagamentoDocumento")
        Me.GrpPagamentoDocumento.Name = "GrpPagamentoDocumento"
        Me.GrpPagamentoDocumento.TabStop = False
        '
        'BtnPagamentoDocumento
        '
        Me.BtnPagamentoDocumento.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPagamentoDocumento.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        resources.ApplyResources(Me.BtnPagamentoDocumento, "BtnPagamentoDocumento")
        Me.BtnPagamentoDocumento.Name = "BtnPagamentoDocumento"
        Me.BtnPagamentoDocumento.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        '
        'DtpPagamentoDocumentoData
        '
        Me.DtpPagamentoDocumentoData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.DtpPagamentoDocumentoData, "DtpPagamentoDocumentoData")
        Me.DtpPagamentoDocumentoData.Name = "DtpPagamentoDocumentoData"
        '
        'CmbPagamentoDocumentoBanco
        '
        Me.CmbPagamentoDocumentoBanco.DisplayMember = "Nome"
        Me.CmbPagamentoDocumentoBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPagamentoDocumentoBanco.FormattingEnabled = True
        resources.ApplyResources(Me.CmbPagamentoDocumentoBanco, "CmbPagamentoDocumentoBanco")
        Me.CmbPagamentoDocumentoBanco.Name = "CmbPagamentoDocumentoBanco"
        Me.CmbPagamentoDocumentoBanco.ValueMember = "Nome"
        '
        'TxtPagamentoDocumentoCodigo
        '
        resources.ApplyResources(Me.TxtPagamentoDocumentoCodigo, "TxtPagamentoDocumentoCodigo")
        Me.TxtPagamentoDocumentoCodigo.Name = "TxtPagamentoDocumentoCodigo"
        '
        'TxtPagamentoCodigo
        '
        resources.ApplyResources(Me.TxtPagamentoCodigo, "TxtPagamentoCodigo")
        Me.TxtPagamentoCodigo.Name = "TxtPagamentoCodigo"
        Me.TxtPagamentoCodigo.ReadOnly = True
        '
        'TxtPagamentoEntidadeCodigo
        '
        resources.ApplyResources(Me.TxtPagamentoEntidadeCodigo, "TxtPagamentoEntidadeCodigo")
        Me.TxtPagamentoEntidadeCodigo.Name = "TxtPagamentoEntidadeCodigo"
        Me.TxtPagamentoEntidadeCodigo.ReadOnly = True
        '
        'DtpPagamentoDataEmissao
        '
        resources.ApplyResources(Me.DtpPagamentoDataEmissao, "DtpPagamentoDataEmissao")
        Me.DtpPagamentoDataEmissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpPagamentoDataEmissao.Name = "DtpPagamentoDataEmissao"
        '
        'TxtPagamentoValor
        '
        resources.ApplyResources(Me.TxtPagamentoValor, "TxtPagamentoValor")
        Me.TxtPagamentoValor.Name = "TxtPagamentoValor"
        '
        'PnlTransition
        '
        Me.PnlTransition.BackColor = System.Drawing.Color.Transparent
        Me.PnlTransition.Controls.Add(Me.LblFornecedorDividaValue)
        Me.PnlTransition.Controls.Add(Me.LblDocumentoDividaValue)
        Me.PnlTransition.Controls.Add(Me.LblDocumentoDividaCurrency)
        Me.PnlTransition.Controls.Add(Me.LblDocumentoDividaPercentValue)
        Me.PnlTransition.Controls.Add(Me.LblFornecedorDividaCurrency)
        Me.PnlTransition.Controls.Add(Me.LblFornecedorDivida)
        Me.PnlTransition.Controls.Add(Me.LblDocumentoDividaPercent)
        Me.PnlTransition.Controls.Add(Me.LblDocumentoDivida)
        Me.PnlTransition.Controls.Add(Me.GrpFornecedores)
        Me.PnlTransition.Controls.Add(Me.GrpDocumentos)
        resources.ApplyResources(Me.PnlTransition, "PnlTransition")
        Me.PnlTransition.Name = "PnlTransition"
        '
        'LblFornecedorDividaValue
        '
        resources.ApplyResources(Me.LblFornecedorDividaValue, "LblFornecedorDividaValue")
        Me.LblFornecedorDividaValue.BackColor = System.Drawing.Color.Transparent
        Me.LblFornecedorDividaValue.ForeColor = System.Drawing.Color.Black
        Me.LblFornecedorDividaValue.Name = "LblFornecedorDividaValue"
        '
        'LblDocumentoDividaValue
        '
        resources.ApplyResources(Me.LblDocumentoDividaValue, "LblDocumentoDividaValue")
        Me.LblDocumentoDividaValue.BackColor = System.Drawing.Color.Transparent
        Me.LblDocumentoDividaValue.ForeColor = System.Drawing.Color.Black
        Me.LblDocumentoDividaValue.Name = "LblDocumentoDividaValue"
        '
        'LblDocumentoDividaCurrency
        '
        resources.ApplyResources(Me.LblDocumentoDividaCurrency, "LblDocumentoDividaCurrency")
        Me.LblDocumentoDividaCurrency.BackColor = System.Drawing.Color.Transparent
        Me.LblDocumentoDividaCurrency.ForeColor = System.Drawing.Color.Black
        Me.LblDocumentoDividaCurrency.Name = "LblDocumentoDividaCurrency"
        '
        'LblDocumentoDividaPercentValue
        '
        resources.ApplyResources(Me.LblDocumentoDividaPercentValue, "LblDocumentoDividaPercentValue")
        Me.LblDocumentoDividaPercentValue.BackColor = System.Drawing.Color.Transparent
        Me.LblDocumentoDividaPercentValue.ForeColor = System.Drawing.Color.Black
        Me.LblDocumentoDividaPercentValue.Name = "LblDocumentoDividaPercentValue"
        '
        'LblFornecedorDividaCurrency
        '
        resources.ApplyResources(Me.LblFornecedorDividaCurrency, "LblFornecedorDividaCurrency")
        Me.LblFornecedorDividaCurrency.BackColor = System.Drawing.Color.Transparent
        Me.LblFornecedorDividaCurrency.ForeColor = System.Drawing.Color.Black
        Me.LblFornecedorDividaCurrency.Name = "LblFornecedorDividaCurrency"
        '
        'LblFornecedorDivida
        '
        resources.ApplyResources(Me.LblFornecedorDivida, "LblFornecedorDivida")
        Me.LblFornecedorDivida.BackColor = System.Drawing.Color.Transparent
        Me.LblFornecedorDivida.ForeColor = System.Drawing.Color.Black
        Me.LblFornecedorDivida.Name = "LblFornecedorDivida"
        '
        'LblDocumentoDividaPercent
        '
        resources.ApplyResources(Me.LblDocumentoDividaPercent, "LblDocumentoDividaPercent")
        Me.LblDocumentoDividaPercent.BackColor = System.Drawing.Color.Transparent
        Me.LblDocumentoDividaPercent.ForeColor = System.Drawing.Color.Black
        Me.LblDocumentoDividaPercent.Name = "LblDocumentoDividaPercent"
        '
        'LblDocumentoDivida
        '
        resources.ApplyResources(Me.LblDocumentoDivida, "LblDocumentoDivida")
        Me.LblDocumentoDivida.BackColor = System.Drawing.Color.Transparent
        Me.LblDocumentoDivida.ForeColor = System.Drawing.Color.Black
        Me.LblDocumentoDivida.Name = "LblDocumentoDivida"
        '
        'BtnValorPagamentoUnlock
        '
        Me.BtnValorPagamentoUnlock.BackgroundImage = My.Resources.Resources.lock
        resources.ApplyResources(Me.BtnValorPagamentoUnlock, "BtnValorPagamentoUnlock")
        Me.BtnValorPagamentoUnlock.FlatAppearance.BorderSize = 0
        Me.BtnValorPagamentoUnlock.ForeColor = System.Drawing.Color.White
        Me.BtnValorPagamentoUnlock.Name = "BtnValorPagamentoUnlock"
        Me.BtnValorPagamentoUnlock.UseVisualStyleBackColor = True
        '
        'BtnToolbarEmail
        '
        Me.BtnToolbarEmail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarEmail.Image = My.Resources.Resources.mail_forward1
        resources.ApplyResources(Me.BtnToolbarEmail, "BtnToolbarEmail")
        Me.BtnToolbarEmail.Name = "BtnToolbarEmail"
        '
        'Pagamentos_Automaticos_FornecedoresNew
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnlList)
        Me.Controls.Add(Me.PnlTransition)
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.TstPagamentos)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MnuFornecedores
        Me.Name = "Pagamentos_Automaticos_FornecedoresNew"
        Me.GrpFornecedores.ResumeLayout(False)
        Me.GrpFornecedores.PerformLayout()
        CType(Me.DgvFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuFornecedores.ResumeLayout(False)
        Me.MnuFornecedores.PerformLayout()
        Me.GrpDocumentos.ResumeLayout(False)
        Me.GrpDocumentos.PerformLayout()
        CType(Me.DgvFornecedorDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuPagamentosContext.ResumeLayout(False)
        Me.TstPagamentos.ResumeLayout(False)
        Me.TstPagamentos.PerformLayout()
        Me.PnlList.ResumeLayout(False)
        Me.PnlList.PerformLayout()
        Me.MnuPagamentos.ResumeLayout(False)
        Me.MnuPagamentos.PerformLayout()
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlDetail.PerformLayout()
        CType(Me.DgvPagamentoDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPagamentoTipo.ResumeLayout(False)
        Me.GrpPagamentoTransferencia.ResumeLayout(False)
        Me.GrpPagamentoTransferencia.PerformLayout()
        Me.GrpPagamentoDocumento.ResumeLayout(False)
        Me.GrpPagamentoDocumento.PerformLayout()
        Me.PnlTransition.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
