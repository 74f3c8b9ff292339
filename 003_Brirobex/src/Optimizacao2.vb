' Sets up the optimisation form's resources and its start-up state. The constructor stores the
' optimisation type and runs the designer setup, then registers the form with BoundControls. Last,
' it reads a DXF flag from the configuracoes table into _configuracoesHasDxf. The remaining fields
' hold the drawing and printing resources: fonts, zero-width pens and fixed-size arrays for
' sheets, glass pieces and batch lines. Dispose releases the designer components and then always
' calls the base class.
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Text

Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components are released only on an explicit dispose; a finalizer call skips
            ' straight to the base class.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally, so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Private _utf8WithoutBom As New System.Text.UTF8Encoding(False)
    ''' <summary>
    ''' A nullable Boolean that starts as False rather than Nothing.
    ''' </summary>
    Dim _hasOptiviewSockManagement As Boolean? = False

    Private Property demandGrid As New System.Windows.Forms.DataGridView()
    Private Property repositoryGrid As New System.Windows.Forms.DataGridView()

    ''' <summary>
    ''' Declared as Object but holds the Boolean from GetConfiguracoesHasDxf once the constructor
    ''' finishes.
    ''' </summary>
    Dim _configuracoesHasDxf As Object = False

    Public Sub New(ByVal Tipo_Optimizacao As String)
        Tipo_Optimize = Tipo_Optimizacao
        InitializeComponent()
        BoundControls.Track(Me)
        ' This query runs after InitializeComponent and tracking, so the flag is set only after
        ' the form's controls exist.
        _configuracoesHasDxf = GetConfiguracoesHasDxf()
    End Sub

    ''' <summary>
    ''' Returns the hasDxf column of one row of configuracoes. A NULL column reads as 1, which gives
    ''' True. Any exception is swallowed, so the result stays at its default of False.
    ''' </summary>
    Private Function GetConfiguracoesHasDxf() As Boolean
        Dim objcon As SqlConnection = Nothing
        Dim hasDxf As Boolean = False

        Dim connectionString As String = My.Settings.BrirobexConnectionString

        Try
            objcon = New SqlConnection(connectionString)

            Dim sqlCommand As New SqlCommand
            sqlCommand.CommandType = CommandType.Text
            sqlCommand.CommandText = "SELECT TOP 1 ISNULL(hasDxf, 1) FROM configuracoes"
            sqlCommand.Connection = objcon
            objcon.Open()

            ' ExecuteScalar returns Object and the value is converted to Boolean. If the table has
            ' no rows, the result is Nothing, which converts to False.
            hasDxf = sqlCommand.ExecuteScalar()
        Catch ex As Exception

        Finally
            objcon.Close()
        End Try

        Return hasDxf
    End Function

    '*****************************************************************************
    '.DECLARAÇÃO DE VARIÁVEIS.
    '*****************************************************************************
    ''' <summary>
    ''' Bound 1 gives two elements, indices 0 and 1.
    ''' </summary>
    Dim inf_chapa(1) As FensaRia.FensaRia.InfoChapa
    ''' <summary>
    ''' An upper bound of 1 gives two elements, as with inf_chapa and Pieces.
    ''' </summary>
    Dim inf_vidros(1) As FensaRia.FensaRia.InfoVidros
    Dim draw_Dll As New FensaRia.FensaRia
    Dim Pieces(1) As FensaRia.Piece
    ''' <summary>
    ''' An upper bound of 10000 gives 10001 slots, indices 0 to 10000; DadosPiece2 has the same
    ''' size.
    ''' </summary>
    Dim linhas(10000) As Principal.Linhas_Lote
    Dim DadosPiece2(10000) As FensaRia.FensaRia.Piece2
    Dim PosVidroFont As System.Drawing.Font = New System.Drawing.Font("Arial", 12, FontStyle.Regular)
    Dim HeadFont As New Font("BankGothic Md BT", 18, FontStyle.Bold)
    Dim SubTitleFont As New Font("BankGothic Md BT", 14, FontStyle.Regular)
    Dim TitleFont As New Font("Arial", 11, FontStyle.Regular)
    Dim Titulo As New Font("Arial", 11, FontStyle.Bold)
    Dim NVidroFont As New Font("Arial", 10, FontStyle.Regular)
    Dim TabelaVidrosFont As New Font("Arial", 8, FontStyle.Regular)
    Dim TabelaTitleFont As New Font("BankGothic Md BT", 11, FontStyle.Regular)
    Dim F As Font = New Font("Arial", 7, FontStyle.Regular)
    Dim FMedidas As Font = New Font("Arial", 6, FontStyle.Regular)
    ''' <summary>
    ''' A pen width of 0 draws lines one pixel wide whatever the graphics scaling.
    ''' </summary>
    Dim MyPenBlue As New Pen(Color.Blue, 0)
    Dim MyPenRed As New Pen(Color.Red, 0)
    Dim MyPenBlack As New Pen(Color.Black, 0)
    Dim myPen As Pen = Pens.Black
    Dim BladeWidth As Integer = 0
    Dim OptimLevel As Integer = 50
    Dim RandSeed As Integer = 1
    Dim curentSheet As Integer = 0
    Dim hasImaginaryX As Boolean = False
    Dim RendimentoGlobal As Double = 0.0
    Dim Chapa_Actual As Integer = 0
    Dim Chapa_Espessura As Integer = 0
    Dim Chapa_Altura As Integer = 0
    Dim Chapa_Largura As Integer = 0
    Dim Chapa_CodChapa As String = String.Empty

    Dim form_load As Boolean = True
    Dim Posicao_Chapa As String = ""
    Dim NomeFicheiro_Dat As Integer = 99
    Dim MrgX As Integer = 25   'Margem X da Chapa (Pormenor do Canto Inferior Esquerdo)
    Dim MrgY As Integer = 100  'Margem Y da Chapa (Pormenor do Canto Inferior Esquerdo)
    Dim Stock_Descontado As Boolean = False

    ' Number of Sheets to Optimize
    Dim NChapas As Integer = 0

    Public LinhasVidros(1) As fmOptiview.Total_Vidros          'CONTEM A INFO DOS VIDROS NA CHAPA
    Dim InfoLinhasVidros(1) As fmOptiview.InfoTotal_Vidros     'CONTEM A INFO DE TIPO,SIZE E VARIAS INFOS CONTANDO OS RETALHOS
    Public TChapas_Descontadas(1) As Chapas_Descontadas
    Dim msg As String = String.Empty
    Dim ParamName As String = String.Empty

    Dim lblOrigRetalhos As String = ""
    ''' <summary>
    ''' Starts at -1, which is below any valid row index.
    ''' </summary>
    Dim column15RowChangeIndex As Integer = -1
End Class
