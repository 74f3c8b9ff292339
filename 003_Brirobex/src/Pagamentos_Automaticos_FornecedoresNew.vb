' Declares the designer-generated half of a DotNetBar Office 2007 form for automatic supplier
' payments: the WithEvents controls that event handlers attach to, plus private fields holding the
' form's state (mode, model context, lookup tables, filters, the current payment header and lines,
' running decimal totals and email notification settings). The constructor builds the controls and
' then adjusts the toolstrips. Dispose releases the designer's component container before handing
' off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause elsewhere in the class bind to these controls. Friend
    ''' lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents LblFornecedorDividaCurrency As System.Windows.Forms.Label
    Friend WithEvents LblFornecedorDivida As System.Windows.Forms.Label
    Friend WithEvents LblDocumentoDividaPercent As System.Windows.Forms.Label
    Friend WithEvents LblDocumentoDivida As System.Windows.Forms.Label
    Friend WithEvents TxtPagamentoModificado As System.Windows.Forms.TextBox
    Friend WithEvents TxtPagamentoCriado As System.Windows.Forms.TextBox
    Friend WithEvents BtnToolbarReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnToolbarPrint As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents BtnToolbarPrintLogo1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnToolbarPrintLogo0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnToolbarPrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbPagamentoDocumentoBanco As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPagamentoDocumento As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LblPagamentoDocumentoCodigo As System.Windows.Forms.Label
    Friend WithEvents MnuPagamentosContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BtnPagamentosAnexoCreate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPagamentosAnexoView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbPagamentosMesesFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CmbPagamentosAnosFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BtnPagamentoValorUnlock As System.Windows.Forms.Button
    Friend WithEvents TxtPagamentoDescricao As System.Windows.Forms.TextBox
    Friend WithEvents BtnValorPagamentoUnlock As System.Windows.Forms.Button
    Friend WithEvents LblPagamentoPaymentStatus As System.Windows.Forms.Label
    Friend WithEvents DtpPagamentoDocumentoData As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadPagamentoTipoMultibanco As System.Windows.Forms.RadioButton
    Friend WithEvents BtnToolbarEmail As System.Windows.Forms.ToolStripButton

    '
    ' Membros
    '
    Private _formMode As FormModeEnum = FormModeEnum.Master

    ''' <summary>
    ''' Held as a single field, so all methods of this form that use it share the same model
    ''' context.
    ''' </summary>
    Private _modelContext As Model.ModelContext

    Private _bancosDataTable As DataTable = Nothing

    Private _tipoDocumento As Model.TiposDocumentosTable = Nothing

    Private _empresa As Model.EmpresaTable = Nothing

    Private _tipoMoeda As Model.TipoMoedaTable = Nothing

    Private _anosFilter() As String = Nothing

    Private _mesesFilter() As String = Nothing

    Private _pagamentoAutoFornCbDataTable As DataTable = Nothing

    Private _fornecedoresDataTable As DataTable = Nothing

    Private _fornecedor As Model.FornecedoresTable = Nothing

    ''' <summary>
    ''' Keyed by String, so adding a second entry under an existing key throws, while assigning
    ''' through the indexer replaces that entry.
    ''' </summary>
    Private _documentoCbPorLiquidarList As Dictionary(Of String, Model.DocumentoCbTable) = Nothing

    Private _documentoCbCodigos As String = Nothing

    Private _pagamentoAutoFornCb As Model.PagamentoAutoFornCbTable = Nothing

    ''' <summary>
    ''' Payment lines are also kept in a String-keyed dictionary, so each key identifies at most one
    ''' line.
    ''' </summary>
    Private _pagamentoAutoFornLnList As Dictionary(Of String, Model.PagamentoAutoFornLnTable) = Nothing

    Private _pagamentosFilterText As String = Nothing

    ''' <summary>
    ''' Zero is the starting value for both the year and month filter fields, before any filter
    ''' value is assigned.
    ''' </summary>
    Private _pagamentosFilterAno As Integer = 0

    Private _pagamentosFilterMes As Integer = 0

    Private _fornecedoresFilterText As String = Nothing

    ''' <summary>
    ''' The amounts below are Decimal, not Double, so sums of currency values carry no binary
    ''' rounding error. Each starts at zero.
    ''' </summary>
    Private _fornecedorDivida As Decimal = 0

    Private _fornecedorDividaDocumento As Decimal = 0

    Private _fornecedorDividaPercentDocumento As Decimal = 0

    Private _fornecedorCredito As Decimal = 0

    Private _pagamentoValorAtribuido As Decimal = 0

    Private _pagamentoValorNaoAtribuido As Decimal = 0

    Private _pagamentoValor As Decimal = 0

    Private _pagamentoValorExtenso As String = Nothing

    Private _pagamentoDescontos As Decimal = 0

    Private _documentosValorNaoAtribuido As Decimal = 0

    ''' <summary>
    ''' Starts False. The two Decimal fields after it start at zero and sit beside it as the line's
    ''' initial payment and discount values.
    ''' </summary>
    Private _pagamentoLinhaIni As Boolean = False

    Private _pagamentoLinhaPagamentoIni As Decimal = 0

    Private _pagamentoLinhaVDescontoIni As Decimal = 0

    ''' <summary>
    ''' These Long ids start at zero until code assigns a real id.
    ''' </summary>
    Private _lastPagamentoAutoFornCbId As Long = 0

    Private _lastFornecedorId As Long = 0

    ''' <summary>
    ''' The port and the SSL setting are stored as String, like the other email settings, so any
    ''' code that needs a number or a Boolean must convert them first.
    ''' </summary>
    Private _emailNotifySmtp As String

    Private _emailNotifyPort As String

    Private _emailNotifySsl As String

    Private _emailNotifyFrom As String

    Private _emailNotifyBcc As String

    Private _emailNotifyUsername As String

    Private _emailNotifyPassword As String

    Public Sub New()
        InitializeComponent()
        ' This must come after InitializeComponent, because both helpers receive the form itself
        ' and its toolstrips exist only once the designer code has run.
        TransparentToolStrips.Fill(Me)
        ToolStripTextBoxes.Widen(Me)
    End Sub

    'Formulário substituiu o Dispose para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is only disposed on the explicit-dispose path, and only when the
            ' designer created one. On the finalizer path (disposing False) managed objects are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
