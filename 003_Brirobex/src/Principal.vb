' Declares the state of the main ribbon form: designer-laid controls and timers, a typed dataset
' with its ON_USERS2 binding source and table adapter, and public and private fields with no
' initial values. Being Partial, it combines with any other declaration of Principal into one
' class. Importing the Brirobex.BrirobexDataset type lets its nested typed tables and rows be
' named unqualified, and importing System.EventArgs brings in that class's shared members. The
' public fields can be set by any code holding the form instance and read later, so writers and
' readers must agree on the order in which values are set and consumed.
Imports FensaRia.Utils
Imports FensaRia.Utils.DxfModelConstructor
Imports Microsoft.VisualBasic.PowerPacks
Imports QRCoder
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Brirobex.BrirobexDataset
Imports System.Data.OleDb
Imports System.IO
Imports System.EventArgs
Imports System.Web
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Rendering
Imports System.Threading

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any Handles clause in this class bind to these controls; if one of
    ''' these fields is reassigned, Handles-declared handlers move to the new instance and the old
    ''' one no longer raises into this class. Edits in this designer region may be overwritten when
    ''' the form is changed in the designer.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Clock As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' The field name differs from its type only in letter case, and Visual Basic names are
    ''' case-insensitive. An unqualified BrirobexDataset inside this class can therefore resolve to
    ''' this field rather than to the type.
    ''' </summary>
    Friend WithEvents BrirobexDataSet As BrirobexDataset
    ''' <summary>
    ''' The binding source and the generated table adapter are both typed against BrirobexDataset
    ''' and its ON_USERS2 table, so a change to that table's schema in the dataset affects both.
    ''' </summary>
    Friend WithEvents ON_USERS2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ON_USERS2TableAdapter As Brirobex.BrirobexDatasetTableAdapters.ON_USERS2TableAdapter
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents User_Level As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' These Booleans start False and the Integers below start 0 until something assigns them, so a
    ''' reader that runs before any writer sees those defaults rather than an error.
    ''' </summary>
    Public LogOff As Boolean
    Public DelPass As Boolean
    Public Pedido As Boolean
    Public Entrega As Boolean
    Public Todos As Boolean
    Public TVidro As Boolean
    Public Cliente As Boolean
    Public Ordem As Boolean
    Public TpMapa As Integer
    Public CodLoteOptzc As Integer
    ''' <summary>
    ''' CodProdOptz and CodLoteOptz are strings while CodLoteOptzc is an Integer, so moving a value
    ''' between them needs a conversion; an unassigned string here is Nothing, not empty text.
    ''' </summary>
    Public CodProdOptz As String
    Public CodLoteOptz As String
    ''' <summary>
    ''' Origin and destination document types are held as integer codes, with a separate _FC pair
    ''' that can be set independently of the first pair.
    ''' </summary>
    Public TpDocOrigem As Integer
    Public TpDocDestino As Integer
    Public TpDocOrigem_FC As Integer
    Public TpDocDestino_FC As Integer
    Public TipoDocumento As String


    ''' <summary>
    ''' The sms fields have no validation here and each starts as Nothing; the &amp; operator treats
    ''' Nothing as empty text, but calling a member such as Length on an unassigned one throws.
    ''' </summary>
    Public smsFrom As String
    Public smsTo As String
    Public smsAssunto As String
    Public smsBody As String
    Public smsType As String

    ''' <summary>
    ''' Year, month and the order and delivery dates are stored as strings, so any comparison or
    ''' query built from them depends on the text format the writer used; comparing dates as text
    ''' only orders correctly when that format puts the year first.
    ''' </summary>
    Public cboAnos As String
    Public cboMeses As String
    Public Data_Pedido As String
    Public Data_Pedido_F As String
    Public Data_Entrega As String
    Public Data_Entrega_F As String

    Public CodClienteFOM As String
    Public NomeClienteFOM As String
    Public ClienteSelecFOM As String
    Public VidroSelecFOM As String
    Public CodOrdemFOM As String
    ' ---------------------------------------------------------------------------------
    '
    ' Variáveis para Criação de GCode
    '
    ' ---------------------------------------------------------------------------------
    Public QuantVD As Integer
    ' Definição do Num Número de Lotes que vão constituir o Plano 
    Public C_planoPedido As String
    Public C_Descricao As String
    Public C_data As String
    ''' <summary>
    ''' The batch line count and the glass height and width are strings, so arithmetic on them needs
    ''' a conversion that fails on empty or non-numeric text; for example "1200" converts, while ""
    ''' or Nothing passed to Integer.Parse throws.
    ''' </summary>
    Public Numero_Linhas_Lote As String
    Public Vidro_Altura As String
    Public Vidro_Largura As String
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so Tick handlers for these three timers
    ''' can touch controls on this form directly, and a long-running handler blocks the form while
    ''' it runs.
    ''' </summary>
    Friend WithEvents smsTimer As System.Windows.Forms.Timer
    Friend WithEvents Timer_Actualiza As System.Windows.Forms.Timer
    Friend WithEvents Timer_Restart As System.Windows.Forms.Timer
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem44 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem28 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem29 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem40 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem31 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem37 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem32 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnFacturasRecibo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem51 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem50 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX21 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem47 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem106 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem66 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX34 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RibbonBar19 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem108 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer8 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem95 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem49 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem86 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem107 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX32 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnAuditarDocs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnDatabaseVerify As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LblDeviceID As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BtnCompositeWork As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnDownPayments As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCompositeProduct As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCapacity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblUserRole As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblSeller As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblClientsGroup As DevComponents.DotNetBar.LabelItem
    Friend WithEvents RibbonPanel9 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents BarProductManagement As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnProductManagement As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabProductManagement As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents BtnItemStock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStockZero As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStockManual As DevComponents.DotNetBar.ButtonItem
#End Region

    ''' <summary>
    ''' Unlike the timers, code run by a Thread runs off the UI thread, so anything it does to this
    ''' form's controls has to be marshalled back with Invoke or BeginInvoke.
    ''' </summary>
    Private threadUpdate As Thread

    ''' <summary>
    ''' Private and False by default, so until something assigns it, any check on it takes the False
    ''' branch.
    ''' </summary>
    Private m_blnCloseEnabled As Boolean
#Region "Form Auto-Update"
    ' --- Variáveis para a realização do Auto-Update
    Private TempoActualiza As Integer

    ' ---
    ' Database
    ' ---

    ' ---
    ' Outras settings que podem ser colocadas no setting file
    ' ---

    ' Relativo ao exe
    ''' <summary>
    ''' Both suffixes include the leading dot, the same form Path.GetExtension returns. They can be
    ''' compared with that result directly and appended to a full file name without adding a
    ''' separator. Being Const, their values are compiled into every place that uses them.
    ''' </summary>
    Private Const delExtension As String = ".delete"
    Private Const uptExtension As String = ".update"
    ' Informação sobre os updates
    Private txtInfo As String
    ''' <summary>
    ''' txtInfoArray is Nothing until assigned, so reading its Length or any element before then
    ''' throws.
    ''' </summary>
    Private txtChanges As String
    Private txtInfoArray() As String
    ' Localização da check de updates
    Private appFullName As String
    ''' <summary>
    ''' The full name, directory and bare name are independent fields, so if only one is reassigned
    ''' the three can disagree; code that changes one should change all three together.
    ''' </summary>
    Private appDirectory As String
    Private appName As String
#End Region
    ''' <summary>
    ''' TempoRestart sits outside the auto-update region but, like TempoActualiza, is an Integer
    ''' that starts at 0.
    ''' </summary>
    Private TempoRestart As Integer

    ''' <summary>
    ''' Both start False, so a check made before any assignment takes the False branch.
    ''' </summary>
    Private RExpand As Boolean
    Private sair As Boolean
End Class
