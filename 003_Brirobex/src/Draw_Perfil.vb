' Partial class of a DotNetBar Office2007Form that declares its controls and copies the caller's
' values into private fields. The controls are quantity and measure text boxes for A to D, plus a
' second set suffixed 2, along with check boxes, two radio buttons, numeric up-downs, a picture
' box, print dialogs and group panels. The constructor stores every argument before
' InitializeComponent builds the controls. Dispose releases the designer's component container and
' then hands off to the base form.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' Components are released only on an explicit Dispose, where disposing is True, and
            ' only when the designer actually created the container.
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
    ''' WithEvents lets handlers declared with Handles in other parts of this partial class attach
    ''' to these controls.
    ''' </summary>
    Friend WithEvents Quant_ATextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_DTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Quant_DTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_CTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Quant_CTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_ATextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_BTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Quant_BTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Modo As System.Windows.Forms.CheckBox
    Friend WithEvents chkA As System.Windows.Forms.CheckBox
    Friend WithEvents chkB As System.Windows.Forms.CheckBox
    Friend WithEvents chkD As System.Windows.Forms.CheckBox
    Friend WithEvents chkC As System.Windows.Forms.CheckBox
    Friend WithEvents chkRecto As System.Windows.Forms.RadioButton
    Friend WithEvents chkInclinado As System.Windows.Forms.RadioButton
    Friend WithEvents Cod_PerfilComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NPerfilLarg As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Painel As System.Windows.Forms.PictureBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents NPerfilAlt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Codigo_AutoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CodigoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents lblQuant As System.Windows.Forms.Label
    Friend WithEvents lblCodWork As System.Windows.Forms.Label
    Friend WithEvents lblMedVidro As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrntDoc1 As PrntDoc
    ''' <summary>
    ''' The 2-suffixed boxes repeat the quantity and measure fields for A to D as a second
    ''' independent set.
    ''' </summary>
    Friend WithEvents Quant_A2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_D2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Quant_D2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_C2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Quant_C2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_A2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Med_B2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Quant_B2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtAltura As System.Windows.Forms.TextBox
    Friend WithEvents txtLargura As System.Windows.Forms.TextBox
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtTotalPerfil As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents txtPerfil As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The font is created once per form instance, as a field initializer, so it already exists
    ''' when the constructor body starts.
    ''' </summary>
    Dim F As New Font("Arial", 7, FontStyle.Regular)

    ''' <summary>
    ''' Every argument is copied into a private field before InitializeComponent runs. Event
    ''' handlers raised while the designer code builds the form therefore already see the caller's
    ''' values and not the defaults.
    ''' </summary>
    Public Sub New(ByVal Largura As Integer, ByVal Altura As Integer, ByVal NPerfLarg As Integer, ByVal NPerfAlt As Integer, ByVal NumVidro As Integer, ByVal CodCliente As String, ByVal Tipo_Doc As String, ByVal Cod_Documento As String, ByVal CodLinha_Documento As String, ByVal Quant_VD As String, ByVal Cod_Perfil As String, ByVal Corte_Inclinado As Integer, ByVal Doc_Emitido As Boolean, ByVal Simula As Boolean)
        LargVD = Largura
        AltVD = Altura
        NPerfiLargg = NPerfLarg
        NPerfiAltt = NPerfAlt
        NVidro = NumVidro
        CodiCliente = CodCliente
        TipoDoc = Tipo_Doc
        CodDocumento = Cod_Documento
        ' QuantVD is kept as the string it was passed in, with no conversion to a number here.
        QuantVD = Quant_VD
        CodLinhaDocumento = CodLinha_Documento
        CodPerfil = Cod_Perfil
        ' CorteInclinado is stored as an Integer, not a Boolean, so any value the caller passes is
        ' kept as given.
        CorteInclinado = Corte_Inclinado
        DocEmitido = Doc_Emitido
        Simulacao = Simula
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Keep is called only after InitializeComponent, so it works on the form with its controls
        ' and designer sizes already in place.
        CaptionedClientSize.Keep(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    'Variaveis Globais do Form
    Private msg As String = String.Empty
    ''' <summary>
    ''' ValorTrb starts as the literal "NADA" instead of Nothing, so string operations on it before
    ''' any assignment do not meet a null reference.
    ''' </summary>
    Private ValorTrb As String = "NADA"
    Private CodiCliente As String
    'Variaveis a Passar para este Form
    Private LargVD, AltVD, NPerfiLargg, NPerfiAltt, NVidro, Desconto_Topos, Desconto_Cruzetas_F, Desconto_Cruzetas_C As Integer
    Private TipoDoc, CodDocumento, QuantVD, CodLinhaDocumento, CodPerfil As String
    Private CorteInclinado As Integer
    ''' <summary>
    ''' Both flags default to False and are always overwritten by the constructor arguments.
    ''' </summary>
    Private DocEmitido, Simulacao As Boolean
End Class
