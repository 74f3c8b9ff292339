' Keeps an item filter and a date range, both taken from the constructor, and when OK is clicked
' it zeroes the totals and clears the tree and grid before calling Actualiza_Linhas.
Partial Public Class Controlo_Producao
    Inherits DevComponents.DotNetBar.Office2007Form

    Private _filterItem As Integer = 0
    Private _filterBegin As Date = Date.Now
    Private _filterEnd As Date = Date.Now
    Private mostra As Boolean = False

    Public Sub New()
        InitializeComponent()
        _filterItem = 0
        _filterBegin = Date.Now
        _filterEnd = Date.Now
    End Sub

    Public Sub New(ByVal filterItem As Integer, ByVal filterBegin As Date, ByVal filterEnd As Date)
        ' Chaining runs InitializeComponent first, so the filter values given here override the
        ' defaults.
        Me.New()

        _filterItem = filterItem
        _filterBegin = filterBegin
        _filterEnd = filterEnd
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click


        lblTotalVS.Text = "0"
        lblTotalVD.Text = "0"

        lblTotalM2.Text = "0,00"
        lblTotalKG.Text = "0,00"
        lblTotalUN.Text = "0"

        ZONASDataGridView.Visible = False
        TreeListView.Nodes.Clear()

        ' Lets the form repaint the cleared totals and empty tree before the progress bar shows
        ' and Actualiza_Linhas runs.
        Application.DoEvents()

        ProgressBar1.Visible = True

        Actualiza_Linhas()


    End Sub

End Class
