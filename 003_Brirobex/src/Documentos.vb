' Part of a Windows Forms form class that declares its controls and its working state. The
' controls include menu items, a unique-product checkbox with its labels, and an address tab
' control with invoice and send pages that hold name, detail, postal-code, city and country
' inputs. The state covers email-notification settings, feature flags, a model context, SQL text,
' values remembered from the last line, and height/width pairs numbered one to three. No methods
' appear here, so the order in which these fields are read and written is not visible.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods of this class bind to their events through
    ''' Handles clauses, and Friend lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents AgruparDocumentosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChkUniqueProduct As CheckBox
    Friend WithEvents LblUniqueProductCode As Label
    Friend WithEvents LblUniqueProductID As Label
    Friend WithEvents RastrearLinhaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents VerificarIntegridadeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents TabAddressTo As TabControl
    Friend WithEvents TapAddressToInvoiceAddress As TabPage
    Friend WithEvents TapAddressToSendAddress As TabPage
    Friend WithEvents CmbAddressTo_Country As ComboBox
    Friend WithEvents TxtAddressTo_City As TextBox
    Friend WithEvents TxtAddressTo_PostalCode As TextBox
    Friend WithEvents TxtAddressTo_Detail As TextBox
    Friend WithEvents TxtAddressTo_Name As TextBox
    Friend WithEvents FacturasReciboToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level gives this field Private access, like the Private fields that follow.
    ''' </summary>
    Dim m_blnCloseEnabled As Boolean

    Private _emailNotifySmtp As String

    Private _emailNotifyPort As String

    Private _emailNotifySsl As String

    Private _emailNotifyFrom As String

    Private _emailNotifyBcc As String

    Private _emailNotifyUsername As String

    Private _emailNotifyPassword As String

    Private _configuracoesHasMolde As Boolean
    Private _configuracoesHasDxf As Boolean
    Private _configuracoesHasExternalCodes As Boolean
    Private _configuracoesHasGroupedExternalCodes As Boolean

    Private _formDxf As FormDxf

    Private _modelContext As Brirobex.Model.ModelContext

    Private _alterarPosicaoDocumentoLnCode As Integer
    Private _alterarPosicaoDocumentoLnRequestedCode As Integer

    Private _documentExportedStatusDataTable As DataTable

    ''' <summary>
    ''' The Nullable type gives these flags a third state, Nothing, which stays separate from False
    ''' until a value is assigned.
    ''' </summary>
    Private _stockManagementV2 As System.Nullable(Of Boolean)
    Private _hasInvoiceReceipt As System.Nullable(Of Boolean)

    Private strPerfil As String
    Private strSQL As String
    Private strSQL_VD As String
    Private strSQL2 As String
    Private CodOrdem As String
    Private NotPrinted As String
    Private CodWork As String
    Private TProd As String
    Private LastRef As String
    Private LastNotas As String
    Private LastAltura As String
    Private LastLargura As String
    Private LastVd1 As String
    Private LastCx1 As String
    Private LastVd2 As String
    Private LastCx2 As String
    Private LastVd3 As String
    Private LastPM2 As String
    Private LastWork As String
    Private LastCtrCustos As String
    Private NoPrint As Boolean
    Private NoPrint2 As Boolean
    Private NewReg As Boolean
    Private NewCorte As Boolean
    Private NovoPedido As Boolean
    Private ExportaContab As Boolean
    Private LastPManual As Boolean
    Private PrimeiroWork As Boolean
    Private EditDoc As Boolean
    ''' <summary>
    ''' These two fields are Public, so code outside the form can read or set them directly.
    ''' </summary>
    Public TpDoc As Integer
    Public Nrow As Integer
    Private Preco_Trabalho As Double
    Private LastWorkPreco As Double
    ''' <summary>
    ''' Each dictionary pairs a ProdutosTable instance with an Integer, and a given key can appear
    ''' only once in a dictionary.
    ''' </summary>
    Private PickRetalhosProdutoUsadosList As System.Collections.Generic.Dictionary(Of Model.ProdutosTable, Integer)
    Private PickRetalhosProdutoRetalhosList As System.Collections.Generic.Dictionary(Of Model.ProdutosTable, Integer)
    Private uniqueProductCode As String

    Private cdp As String

    Private AltOpti_1 As Integer
    Private AltOpti_2 As Integer
    Private AltOpti_3 As Integer
    Private LargOpti_1 As Integer
    Private LargOpti_2 As Integer
    Private LargOpti_3 As Integer
    ''' <summary>
    ''' This Public byte array is Nothing until something assigns it.
    ''' </summary>
    Public ImagemOptManual() As Byte

    Private outCLvo As WinControls.ListView.ContainerListViewObject

    Private EditAltura As String
    Private EditLargura As String

    Private LL As String
    ''' <summary>
    ''' This holds a DataGridView.HitTestInfo, which records the row, column and area type found at
    ''' a point in a grid.
    ''' </summary>
    Private hit As DataGridView.HitTestInfo
    Private PrintDetalhe As String
    Private NewJanela As Boolean

End Class
