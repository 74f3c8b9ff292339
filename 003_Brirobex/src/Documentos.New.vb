' Sets up the document entry form. The constructor prepares the thread, controls and binding
' source, and closing validation is limited to the focused box. A helper reads the distinct years
' that have documents of one type from DOCUMENTO_CB to fill the year and month pickers. The year
' list is read back from the DGAnosMeses grid's rows, so the grid's DataSource must be set before
' the combo is filled.
Imports System.Data.SqlClient
Imports System.Math

Imports ADODB


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ' control used to check if initial form set up completed during form load event
    Dim _isFormLoaded = False

    ' control used to check if nif validation is on
    Dim _isNifValidationOn As Boolean = False

    Private _tmrInEditLockFailCount As Short = 0

    Dim _4HOFTextBoxPermissionRequest As Boolean = False

    Public HasNewDxf As Boolean = False
    Public HasRemovedDxf As Boolean = False

    Dim Sucesso_Rec As Boolean = False
    Dim Sucesso As Boolean = False
    Dim F As New Font("Arial", 7, FontStyle.Regular)
    Dim mostra As Boolean = False
    Dim EditReg As Boolean = False
    Dim msg As String = String.Empty


    Dim SimbMoeda As String = String.Empty

    Dim uniqueProductID As Int64 = 0

    ''' <summary>
    ''' VB declares the upper bound, so this array holds 101 LastWorks slots, indexes 0 to 100.
    ''' </summary>
    Dim LWorks(100) As LastWorks
    Dim dias As String = "0"
    Dim CndPagamento As String = String.Empty
    Dim ImageLinha As Boolean = False
    Dim ImagemLinha As String = String.Empty

    Dim NVidro As Integer = 0
    Dim ValorTrb As String = "NADA"

    Private _mrAdvTree1SelectFirstLineAttempts As Short = 10

    Dim AVidro As Integer = 0   ' Alcas para o Trabalho

    Protected WithEvents Report As New FastReport.Report()

    Dim UsouAgravamentoMinimo As Boolean = False
    Dim QtTrab As Double = 0    ' Quantidade da Linha antes do Agravamento para nova quantidade

    ' Variaveis para Pick_Moldes
    Public ChildPick_Molde As New Pick_Molde

    Dim LinhasDivididas As String = String.Empty
    Dim RMAgrav As Boolean = False
    Dim DescAgr As String = String.Empty
    Dim _saveLineButton As Boolean = False

    Dim _nArestasLargOriginal As Integer = 0
    Dim _nArestasAltOriginal As Integer = 0

    Public Sub New()
        ' The apartment state is set before InitializeComponent builds any control.
        If System.Threading.Thread.CurrentThread.GetApartmentState() <> System.Threading.ApartmentState.STA Then System.Threading.Thread.CurrentThread.SetApartmentState(System.Threading.ApartmentState.STA)
        InitializeComponent()
        BoundControls.Track(Me)
        ToolStripTextBoxes.Widen(Me)
        ' The binding source starts filtered on Codigo_Auto = 0, so it exposes only rows with that
        ' key.
        DOCUMENTO_CBBindingSource.Filter = "Codigo_Auto = 0"
    End Sub

    ''' <summary>Closing validates the box with the focus only (the lines' boxes read the line shown, if any).</summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return BoundControls.ValidateFocused(Me, AddressOf MyBase.ValidateChildren)
    End Function

    Private Sub Preenche_cbo_Anos_Meses(ByVal TipoDoc As String)

        Dim n As Integer
        Dim stDados As String = My.Settings.BrirobexConnectionString
        Dim cn As New SqlConnection(stDados)
        Dim sSql As String = String.Empty

        '   Recolher os dados dos anos todos

        Select Case lblTipoDoc.Text
            ' The date column comes from lblTipoDoc.Text, not from the TipoDoc argument: the
            ' listed types group by DATAEMISSAO, any other type by DATADOCFOR.
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "20", "23", "33", "34", "45"
                sSql = "SELECT DISTINCT YEAR(DATAEMISSAO) FROM DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc ORDER BY YEAR(DATAEMISSAO)"
            Case Else
                sSql = "SELECT DISTINCT YEAR(DATADOCFOR) FROM DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc ORDER BY YEAR(DATADOCFOR)"
        End Select


        Dim da_CB As New SqlDataAdapter(sSql, cn)
        ' A Nothing TipoDoc is passed as an empty string, so the parameter always has a value.
        da_CB.SelectCommand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, String.Empty))

        Dim DS = New DataSet
        da_CB.Fill(DS, "DOCUMENTO_CB")


        DGAnosMeses.DataSource = DS.Tables("DOCUMENTO_CB")


        ' "+" goes first, then one item per year. The query sorts ascending, so the last index is
        ' the latest year: two years give items +, earlier, later, and index 2. With no rows,
        ' index 0 selects "+".
        cboAnos1.Items.Add("+")
        For n = 0 To DGAnosMeses.RowCount - 1
            cboAnos1.Items.Add(DGAnosMeses.Rows(n).Cells(0).Value.ToString)
        Next

        cboAnos1.SelectedIndex = cboAnos1.Items.Count - 1

        ' The month index is the month number itself, so in March index 3 is selected.
        cboMeses1.SelectedIndex = Today.Month
        TDocs.SelectedIndex = 0
    End Sub

#Region "rastrear linha"

#End Region


    Private Sub Actualiza_Linhas_2()

    End Sub


End Class
