' Partial Windows Forms class that holds the controls and private state of one form. The controls
' are a label and text box for the invoice receipts credit total, a heading label, a DataGridView,
' and sixteen DevComponents DotNetBar label columns in two groups of eight. The state includes a
' model context, two temporary file names, an XmlDocument, and many dictionaries. The dictionaries
' are keyed by String, Integer, Long or Decimal and hold model table rows, lists of rows, nested
' Decimal maps or Decimal amounts. Every field is per instance, so two open forms never share
' these caches.
Imports System.Data.SqlClient
Imports System.Xml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents means any handler written with a Handles clause for one of
    ''' them is attached whenever the field is assigned a control and detached when it is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents LblInvoiceReceiptsTotalCredit As System.Windows.Forms.Label
    Friend WithEvents TxtInvoiceReceiptsTotalCredit As System.Windows.Forms.TextBox
    Friend WithEvents LblInvoiceReceipts As System.Windows.Forms.Label
    Friend WithEvents DgvInvoiceReceiptsLines As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The columns prefixed DgcInvoiceReceiptLines in this group cover line number, product code,
    ''' description, quantity, unit of measure, unit price, value and VAT.
    ''' </summary>
    Friend WithEvents DgcInvoiceReceiptLinesLineNumber As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptLinesProductCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptLinesDescription As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptLinesQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptLinesUnitOfMeasure As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptLinesUnitPrice As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptLinesValue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptLinesVAT As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    ''' <summary>
    ''' A second group of eight columns uses the DgcInvoiceReceipts prefix and covers code, status,
    ''' date, customer id and name, tax payable, net total and gross total.
    ''' </summary>
    Friend WithEvents DgcInvoiceReceiptsCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptsInvoiceStatus As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptsInvoiceDate As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptsCustomerId As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptsCustomerName As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptsTaxPayable As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptsNetTotal As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcInvoiceReceiptsGrossTotal As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn

    ''' <summary>
    ''' Both temporary file name fields below are Nothing until something assigns them, so code
    ''' reading them must allow for that.
    ''' </summary>
    Private _modelContext As Model.ModelContext
    Private _tempFilename As String
    Private _tempFilename2 As String

    ''' <summary>
    ''' The XmlDocument comes from the System.Xml import at the top of this class.
    ''' </summary>
    Private _xml_doc As XmlDocument

    Private _empresa As Model.EmpresaTable

    ''' <summary>
    ''' _docFinalCbList and _docFinalLnList share String keys, so one key can select both a single
    ''' DocFinalCbTable and a list of DocFinalLnTable rows. The two Long-keyed dictionaries after
    ''' them map to lists of DocFinalCbTable.
    ''' </summary>
    Private _docFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _docFinalLnList As Dictionary(Of String, List(Of Model.DocFinalLnTable))
    Private _docFinalLnOrderReferencesList As Dictionary(Of Long, List(Of Model.DocFinalCbTable))
    Private _docFinalLnReferencesList As Dictionary(Of Long, List(Of Model.DocFinalCbTable))

    Private _pagamentoAutoCliCbList As Dictionary(Of String, Model.PagamentoAutoCliCbTable)
    Private _pagamentoAutoCliCbTipoMoedaList As Dictionary(Of String, Model.TipoMoedaTable)
    Private _pagamentoAutoCliCbCambioList As Dictionary(Of String, Decimal)
    Private _pagamentoAutoCliLnList As Dictionary(Of String, List(Of Model.PagamentoAutoCliLnTable))
    Private _pagamentoAutoCliLnDocumentoCbList As Dictionary(Of Long, Model.DocumentoCbTable)
    Private _pagamentoAutoCliLnDocumentoCbIsencoesIvaList As Dictionary(Of String, Model.IsencoesIvaTable)
    Private _pagamentoAutoCliLnDocumentoLnList As Dictionary(Of String, List(Of Model.DocumentoLnTable))
    Private _pagamentoAutoCliLnDocumentoLnTiposIvaList As Dictionary(Of Long, Model.TiposIvaTable)
    ''' <summary>
    ''' These four fields nest a Decimal-to-Decimal dictionary under each Long key. Reading an
    ''' absent outer or inner key with the indexer throws KeyNotFoundException, so TryGetValue or
    ''' ContainsKey is needed before reading.
    ''' </summary>
    Private _pagamentoAutoCliLnCreditVPagoByIvaList As Dictionary(Of Long, Dictionary(Of Decimal, Decimal))
    Private _pagamentoAutoCliLnDebitVPagoByIvaList As Dictionary(Of Long, Dictionary(Of Decimal, Decimal))
    Private _pagamentoAutoCliLnCreditIvaPagoByIvaList As Dictionary(Of Long, Dictionary(Of Decimal, Decimal))
    Private _pagamentoAutoCliLnDebitIvaPagoByIvaList As Dictionary(Of Long, Dictionary(Of Decimal, Decimal))

    ''' <summary>
    ''' Client and supplier rows are keyed by Integer, while product rows are keyed by String.
    ''' </summary>
    Private _clientesList As Dictionary(Of Integer, Model.ClientesTable)
    Private _fornecedoresList As Dictionary(Of Integer, Model.FornecedoresTable)
    Private _produtosList As Dictionary(Of String, Model.ProdutosTable)

    ''' <summary>
    ''' Decimal keys compare by numeric value, so 23D and 23.00D find the same TiposIvaTable entry.
    ''' </summary>
    Private _tiposIvaList As Dictionary(Of Decimal, Model.TiposIvaTable)
    ''' <summary>
    ''' Each String key maps to an Integer array. _zeroTaxCountryRegions is a List, so a Contains
    ''' check on it scans every element.
    ''' </summary>
    Private _taxCountryRegionPostalCodeList As Dictionary(Of String, Integer())
    Private _zeroTaxCountryRegions As List(Of String)

    Private _isencoesIvaList As Dictionary(Of String, Model.IsencoesIvaTable)

    Private _tipoMoedaList As Dictionary(Of String, Model.TipoMoedaTable)

    Private _tiposDocumentosList As Dictionary(Of String, Model.TiposDocumentosTable)

    ''' <summary>
    ''' The fields from here through 93 share the type Dictionary(Of String, DocFinalCbTable) and
    ''' fall into three groups, headed by _salesInvoices, _movementOfGoods and _workingDocuments.
    ''' </summary>
    Private _salesInvoicesDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _faturaClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _faturaSimplificadaClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _faturaAdiantamentoClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _notaDebitoClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _notaCreditoClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _notaCreditoAdiantamentoClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _faturaReciboClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)

    Private _movementOfGoodsDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _guiaRemesaClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _guiaTransporteClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _guiaDevolucaoFornecedorDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _guiaDevolucaoClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _guiaMovimentacaoAtivosPropriosFornecedorDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)

    Private _workingDocumentsDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _orcamentoClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _ordemProducaoAutoClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _ordemProducaoManualClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)
    Private _guiaObrasClienteDocFinalCbList As Dictionary(Of String, Model.DocFinalCbTable)

    ''' <summary>
    ''' The payment dictionaries share the type Dictionary(Of String, PagamentoAutoCliCbTable) with
    ''' _pagamentoAutoCliCbList.
    ''' </summary>
    Private _paymentsPagamentoAutoCliCbList As Dictionary(Of String, Model.PagamentoAutoCliCbTable)
    Private _paymentsVATPagamentoAutoCliCbList As Dictionary(Of String, Model.PagamentoAutoCliCbTable)
    Private _paymentsOtherPagamentoAutoCliCbList As Dictionary(Of String, Model.PagamentoAutoCliCbTable)

    ''' <summary>
    ''' These three Decimal dictionaries use String keys, the same key type as
    ''' _pagamentoAutoCliCbList.
    ''' </summary>
    Private _pagamentoAutoCliCbTaxPayableList As Dictionary(Of String, Decimal)
    Private _pagamentoAutoCliCbNetTotalList As Dictionary(Of String, Decimal)
    Private _pagamentoAutoCliCbGrossTotalList As Dictionary(Of String, Decimal)


    ''' <summary>
    ''' This list holds TreeNode references; adding a node here does not add it to or remove it from
    ''' any tree.
    ''' </summary>
    Private _saftFindSearchResult As List(Of TreeNode)

End Class
