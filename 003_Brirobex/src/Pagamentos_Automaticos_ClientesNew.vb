' Declares the fields, constructor, disposal and control references of a DevComponents Office
' 2007-style form, as one part of a partial class. The constructor builds the designer controls
' first and then adjusts the form's tool strips. The private fields hold cached tables, filter
' values, running monetary totals, last-used identifiers and email settings; every one is declared
' without a real initial value, so other code in the class must fill them before use. Dispose
' releases the designer's component container and then the base form.
Imports Brirobex.Tools
Imports Brirobex.Reports
Imports Brirobex.UIUtils
Imports Brirobex.UserInterface
Imports Brirobex.BrirobexGridControl
Imports Brirobex.Configurations
Imports Brirobex.Model
Imports Brirobex.Report

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Constants"
#End Region

#Region "Members"

    'Formulário
    Private _formMode As FormModeEnum = FormModeEnum.Master

    Private _modelContext As ModelContext

    Private _bancosDataTable As DataTable = Nothing

    Private _tipoDocumento As TiposDocumentosTable = Nothing
    Private _empresa As EmpresaTable = Nothing
    Private _tipoMoeda As TipoMoedaTable = Nothing

    Private _anosFilter As String() = Nothing
    Private _mesesFilter As String() = Nothing

#End Region

#Region "Constructor"

    ''' <summary>
    ''' InitializeComponent has to run first, because it creates the tool strips and text boxes that
    ''' the two following helper calls operate on on this form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        TransparentToolStrips.Fill(Me)
        ToolStripTextBoxes.Widen(Me)
    End Sub

#End Region

#Region "Properties"

#End Region

#Region "Events"

#End Region

#Region "privateData"


    Private _pagamentoAutoCliCbDataTable As DataTable = Nothing


    Private _clientesDataTable As DataTable = Nothing

    Private _cliente As ClientesTable = Nothing
    Private _documentoCbPorLiquidarList As Dictionary(Of String, DocumentoCbTable) = Nothing
    Private _documentoCbCodigos As String = Nothing

    Private _pagamentoAutoCliCb As PagamentoAutoCliCbTable = Nothing
    Private _pagamentoAutoCliLnList As Dictionary(Of String, PagamentoAutoCliLnTable) = Nothing

    Private _pagamentosFilterText As String = Nothing
    ''' <summary>
    ''' In Visual Basic, assigning Nothing to a value type gives its default value. These Integer
    ''' filters therefore start at 0, not at a null state, so a month or year of 0 cannot be told
    ''' apart from "no filter set".
    ''' </summary>
    Private _pagamentosFilterAno As Integer = Nothing
    Private _pagamentosFilterMes As Integer = Nothing
    Private _clientesFilterText As String = Nothing

    ''' <summary>
    ''' Each Decimal total here starts at 0D, because of the same Nothing-to-default rule.
    ''' </summary>
    Private _clienteDivida As Decimal = Nothing
    Private _clienteDividaDocumento As Decimal = Nothing
    Private _clienteDividaPercentDocumento As Decimal = Nothing
    Private _clienteCredito As Decimal = Nothing
    Private _pagamentoValorAtribuido As Decimal = Nothing
    Private _pagamentoValorNaoAtribuido As Decimal = Nothing
    Private _pagamentoValor As Decimal = Nothing
    Private _pagamentoValorExtenso As String = Nothing
    Private _pagamentoDescontos As Decimal = Nothing
    Private _documentosValorNaoAtribuido As Decimal = Nothing
    ''' <summary>
    ''' For a Boolean, Nothing means False, so this flag starts unset.
    ''' </summary>
    Private _pagamentoLinhaIni As Boolean = Nothing
    Private _pagamentoLinhaPagamentoIni As Decimal = Nothing
    Private _pagamentoLinhaVDescontoIni As Decimal = Nothing

    ''' <summary>
    ''' These identifiers start at 0, since Long and Int32 fields assigned Nothing take their
    ''' default value.
    ''' </summary>
    Private _lastPagamentoAutoCliCbId As Long = Nothing
    Private _lastClienteId As Long = Nothing
    Private _downPaymentHeaderID As Int32 = Nothing

    ''' <summary>
    ''' The email settings are String fields with no initializer, so each is Nothing until something
    ''' assigns it.
    ''' </summary>
    Private _emailNotifySmtp As String
    Private _emailNotifyPort As String
    Private _emailNotifySsl As String
    Private _emailNotifyFrom As String
    Private _emailNotifyBcc As String
    Private _emailNotifyUsername As String
    Private _emailNotifyPassword As String

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' The container is released only during explicit disposal, not finalization, and only
            ' when it was actually created. If components was never assigned, the check skips the
            ' call instead of raising a null reference error.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Because these controls are declared WithEvents, handler methods can attach to them with
    ''' Handles clauses. Assigning a new control to one of these fields moves those handlers to the
    ''' new instance.
    ''' </summary>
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
    Friend WithEvents MnuClientes As System.Windows.Forms.MenuStrip
    Friend WithEvents LblClientesFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtClientesFind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents LblPagamentoPaymentStatus As System.Windows.Forms.Label
    Friend WithEvents DtpPagamentoDocumentoData As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnToolbarReturn As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnToolbarReturns As System.Windows.Forms.ToolStripButton
    Friend WithEvents RadPagamentoTipoMultibanco As System.Windows.Forms.RadioButton
    Friend WithEvents BtnToolbarCreate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnToolbarEmail As System.Windows.Forms.ToolStripButton

End Class
