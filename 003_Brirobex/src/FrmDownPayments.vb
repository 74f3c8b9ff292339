' Lists down-payment processes in an owner-drawn two-level tree and opens detail forms for a
' process or for one of its documents. Shown opens the database, checks that the configuration
' allows down-payment processes, and fills the year and status filter combos. It then calls
' _LoadData, which runs a header query and a body query with the same filters and builds one root
' node per header, with a name child and one child per body row. Node Tag strings carry the kind
' and state that DrawNode and MouseUp act on. Node Name strings carry the database IDs that the
' selection helpers parse back.
Imports BrirobexComponents
Imports Brirobex.Model
Imports System.Data.SqlClient

Public Class FrmDownPayments
    ''' <summary>
    ''' Created in Load, opened in Shown, and closed and released in FormClosed. Every query and
    ''' every table object built by this form goes through it.
    ''' </summary>
    Private _modelContext As ModelContext
    ''' <summary>
    ''' Last configuration row read in Shown. The form closes unless its HasDownPayments is set and
    ''' true.
    ''' </summary>
    Private _configuracao As ConfiguracoesTable = Nothing
    ''' <summary>
    ''' Years offered in the year filter, as built by __LoadYears. It always holds at least the
    ''' current year.
    ''' </summary>
    Private _years() As String
    ''' <summary>
    ''' Status filter entries. The letter before the first space (C, T or A) selects the parameter
    ''' set in _LoadData.
    ''' </summary>
    Private _states() As String
    ''' <summary>
    ''' Selection before a right-click, kept only while MouseUp decides whether the context menu
    ''' opens. It is put back when the clicked node is not a process header.
    ''' </summary>
    Private _oldSelectNode As TreeNode

    ' -------------------------------------------------------------------------------------------------------------------------------------------------

    Public Sub New()
        InitializeComponent()
        TransparentToolStrips.Fill(Me)

        ' Only designer and toolstrip setup happen in the constructor. The database context is
        ' built in Load and opened in Shown, so every field starts empty.
        _modelContext = Nothing
        _configuracao = Nothing
        _years = Nothing
        _states = Nothing
    End Sub

    ' -------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub FrmDownPayments_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        ' The context is created here but not opened. Shown opens it, so no query can run before
        ' the form is shown.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)

        ' With OwnerDrawText the tree raises DrawNode for each node's text. The handler picks the
        ' font weight, text colour and background from the node Tag.
        TrvDownPayments.DrawMode = TreeViewDrawMode.OwnerDrawText
    End Sub

    Private Sub FrmDownPayments_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The wait cursor is reset only at the end of the successful path. Each failure below
        ' closes the form instead.
        Cursor.Current = Cursors.WaitCursor

        ' faz a abertura da base de dados
        If _modelContext.Open() = False Then
            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return
        End If

        ' Obtem dados da Empresa
        _configuracao = __LoadConfiguracao()

        ' __LoadConfiguracao returns Nothing both when the list call fails and when it finds no
        ' rows.
        If IsNothing(_configuracao) = True Then
            MessageBox.Show("Erro ao carregar configuração!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return
        End If

        ' HasDownPayments is tested for Nothing first, so a missing value gives a different
        ' message from a value that is false.
        If IsNothing(_configuracao.HasDownPayments) = True Then
            MessageBox.Show("Erro ao verificar disponibilidade de Processos de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return
        End If

        If _configuracao.HasDownPayments = False Then
            MessageBox.Show("Os Processos de Adiantamento não estão disponíveis!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return
        End If

        ' Each log line holds the user label, date, time and form caption. INICIO here and FECHO
        ' in FormClosing mark the start and end of a session on this form.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")

        ' Preenchimento de dados
        If Not _LoadInitialData() Then
            Me.Close()
            Return
        End If

        ' _LoadInitialData must run before this. _LoadData reads SelectedIndex on both filter
        ' combos, which is only valid once they are filled and set to their first item.
        If Not _LoadData() Then
            Me.Close()
            Return
        End If

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FrmDownPayments_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")
    End Sub

    Private Sub FrmDownPayments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the context created in Load. This runs on normal close and also after any failure
        ' path in Shown that called Me.Close.
        _modelContext.Close()
        _modelContext = Nothing

        _configuracao = Nothing

        _years = Nothing
        _states = Nothing
    End Sub

    Private Sub TrvDownPayments_DrawNode(sender As Object, e As DrawTreeNodeEventArgs) Handles TrvDownPayments.DrawNode
        Dim nodeForeColor As Color = Color.Black
        ' Falls back to the tree's font when the node has none of its own.
        Dim nodeFont As Font = If(IsNothing(e.Node.NodeFont), TrvDownPayments.Font, e.Node.NodeFont)
        Dim nodeBrush As Brush = Brushes.LightYellow

        nodeForeColor = Color.Black
        ' A private copy is made here. __RestyleFont disposes the font it receives, and the copy
        ' is disposed at the end, so the node's and the tree's own Font objects are never
        ' disposed.
        nodeFont = New Font(nodeFont, FontStyle.Regular)

        ' The prefix picks the weight and the full tag picks the colour. DownPaymentName and
        ' DownPaymentDocument are tested before DownPayment because both also start with
        ' DownPayment; in the other order every node would be bold. Example: DownPayment_FT is
        ' drawn bold dark red, DownPaymentName_FT regular dark red.
        If (Not IsNothing(e.Node.Tag)) Then
            If (e.Node.Tag.ToString().StartsWith("DownPaymentName")) Then
                nodeFont = __RestyleFont(nodeFont, FontStyle.Regular)
            ElseIf (e.Node.Tag.ToString().StartsWith("DownPaymentDocument")) Then
                nodeFont = __RestyleFont(nodeFont, FontStyle.Regular)
            ElseIf (e.Node.Tag.ToString().StartsWith("DownPayment")) Then
                nodeFont = __RestyleFont(nodeFont, FontStyle.Bold)
            End If

            ' These are exact tag matches. A tag not listed, such as plain DownPayment, keeps the
            ' black set above.
            If (e.Node.Tag = "DownPayment_Aborted") Then
                nodeForeColor = Color.Silver

            ElseIf (e.Node.Tag = "DownPayment_Inactive") Then
                nodeForeColor = Color.SteelBlue

            ElseIf (e.Node.Tag = "DownPayment_PC") Then
                nodeForeColor = Color.DarkOrange

            ElseIf (e.Node.Tag = "DownPayment_NC") Then
                nodeForeColor = Color.Purple

            ElseIf (e.Node.Tag = "DownPayment_FT") Then
                nodeForeColor = Color.DarkRed

            ElseIf (e.Node.Tag = "DownPayment_FTA") Then
                nodeForeColor = Color.DarkGreen

            ElseIf (e.Node.Tag = "DownPaymentName_Aborted") Then
                nodeForeColor = Color.Silver

            ElseIf (e.Node.Tag = "DownPaymentName_Inactive") Then
                nodeForeColor = Color.SteelBlue

            ElseIf (e.Node.Tag = "DownPaymentName_PC") Then
                nodeForeColor = Color.DarkOrange

            ElseIf (e.Node.Tag = "DownPaymentName_NC") Then
                nodeForeColor = Color.Purple

            ElseIf (e.Node.Tag = "DownPaymentName_FT") Then
                nodeForeColor = Color.DarkRed

            ElseIf (e.Node.Tag = "DownPaymentName_FTA") Then
                nodeForeColor = Color.DarkGreen

            ElseIf (e.Node.Tag = "DownPaymentDocument_Aborted") Then
                nodeForeColor = Color.Silver

            ElseIf (e.Node.Tag = "DownPaymentDocument_Temp") Then
                nodeForeColor = Color.Gray

            ElseIf (e.Node.Tag = "DownPaymentDocument_FTA") Then
                nodeForeColor = Color.SeaGreen

            ElseIf (e.Node.Tag = "DownPaymentDocument_NCA") Then
                nodeForeColor = Color.DarkMagenta

            ElseIf (e.Node.Tag = "DownPaymentDocument_FT") Then
                nodeForeColor = Color.PaleVioletRed

            ElseIf (e.Node.Tag = "DownPaymentDocument_NC") Then
                nodeForeColor = Color.MediumPurple

            ElseIf (e.Node.Tag = "DownPaymentDocument_PC") Then
                nodeForeColor = Color.SandyBrown

            End If
        End If


        ' Draws the node.
        If (e.State And TreeNodeStates.Selected) <> 0 Then

            ' A selected node gets a background brush chosen by its tag. A selected tag that
            ' matches none of these keeps the LightYellow default from the declaration. Unselected
            ' nodes always get the window background, so their state shows only in the text
            ' colour.
            If (e.Node.Tag = "DownPayment" _
                Or e.Node.Tag = "DownPayment_Aborted" _
                Or e.Node.Tag = "DownPayment_Inactive" _
                Or e.Node.Tag = "DownPayment_PC" _
                Or e.Node.Tag = "DownPayment_FT" _
                Or e.Node.Tag = "DownPayment_FTA") Then

                nodeBrush = Brushes.Yellow

            ElseIf (e.Node.Tag = "DownPaymentName" _
                Or e.Node.Tag = "DownPaymentName_Aborted" _
                Or e.Node.Tag = "DownPaymentName_Inactive" _
                Or e.Node.Tag = "DownPaymentName_PC" _
                Or e.Node.Tag = "DownPaymentName_FT" _
                Or e.Node.Tag = "DownPaymentName_FTA") Then

                nodeBrush = Brushes.WhiteSmoke

            ElseIf (e.Node.Tag = "DownPaymentDocument" _
                Or e.Node.Tag = "DownPaymentDocument_Aborted" _
                Or e.Node.Tag = "DownPaymentDocument_Temp") Then

                nodeBrush = Brushes.WhiteSmoke

            ElseIf (e.Node.Tag = "DownPaymentDocument_FTA") Then
                nodeBrush = Brushes.LightGreen

            ElseIf (e.Node.Tag = "DownPaymentDocument_NCA") Then
                nodeBrush = Brushes.LightPink

            ElseIf (e.Node.Tag = "DownPaymentDocument_FT") Then
                nodeBrush = Brushes.LightSalmon

            ElseIf (e.Node.Tag = "DownPaymentDocument_NC") Then
                nodeBrush = Brushes.LightBlue

            ElseIf (e.Node.Tag = "DownPaymentDocument_PC") Then
                nodeBrush = Brushes.LightYellow

            End If

            ' The handler fills the whole node bounds itself before drawing the text over them.
            e.Graphics.FillRectangle(nodeBrush, e.Bounds)
            ' TextRenderer treats a single & as a mnemonic prefix. That is why _LoadData doubles &
            ' in customer names before they reach the node text.
            TextRenderer.DrawText(e.Graphics, e.Node.Text, nodeFont, e.Bounds, nodeForeColor, Color.Empty, TextFormatFlags.VerticalCenter)
        Else
            e.Graphics.FillRectangle(SystemBrushes.Window, e.Bounds)
            TextRenderer.DrawText(e.Graphics, e.Node.Text, nodeFont, e.Bounds, nodeForeColor, Color.Empty, TextFormatFlags.VerticalCenter)
        End If

        ' Exactly one font object created in this handler is still alive here: the copy from
        ' above, or its replacement from __RestyleFont. That font is freed now.
        nodeFont.Dispose()
    End Sub

    ''' <summary>
    ''' Returns a new font with the requested style and disposes the one passed in. Callers must
    ''' pass a font they own and use only the returned one afterwards.
    ''' </summary>
    Private Shared Function __RestyleFont(ByVal oldFont As Font, ByVal style As FontStyle) As Font
        Dim rtFont As Font = New Font(oldFont, style)
        oldFont.Dispose()
        Return rtFont
    End Function

    Private Sub TrvDownPayments_MouseUp(sender As Object, e As MouseEventArgs) Handles TrvDownPayments.MouseUp
        ' Only right-clicks are handled; left-click selection is left to the tree.
        If Not (e.Button = Windows.Forms.MouseButtons.Right) Then
            Return
        End If

        Dim p As Point = New Point(e.X, e.Y)
        Dim node As TreeNode = TrvDownPayments.GetNodeAt(p)

        If Not (IsNothing(node)) Then
            ' The clicked node is selected first, because the menu items read the selected node.
            ' This makes them act on the node under the pointer.
            Me._oldSelectNode = TrvDownPayments.SelectedNode
            TrvDownPayments.SelectedNode = node

            Dim nodeTag As Object = node.Tag

            If (nodeTag = "DownPayment" _
                OrElse nodeTag = "DownPayment_Aborted" _
                OrElse nodeTag = "DownPayment_Inactive" _
                OrElse nodeTag = "DownPayment_PC" _
                OrElse nodeTag = "DownPayment_FT" _
                OrElse nodeTag = "DownPayment_FTA") Then

                ' Creating a down-payment invoice is enabled only for a plain DownPayment or
                ' DownPayment_FTA header. Both mean a process that is not annulled, is active, and
                ' has no payments or invoices. Aborted, inactive, paid or invoiced headers get the
                ' item disabled.
                If (node.Tag = "DownPayment_Aborted" _
                    Or node.Tag = "DownPayment_Inactive" _
                    Or node.Tag = "DownPayment_PC" _
                    Or node.Tag = "DownPayment_FT") Then
                    TsmiDownPaymentsCreateDownPayment.Enabled = False
                Else
                    TsmiDownPaymentsCreateDownPayment.Enabled = True
                End If

                CtxDownPaymentProcess.Show(TrvDownPayments, p)
                ' The clicked header stays selected while the menu is open, so the saved previous
                ' selection is discarded.
                Me._oldSelectNode = Nothing
                Return
            End If

            ' Name rows, document rows and any other node restore the selection that was in place
            ' before the click.
            TrvDownPayments.SelectedNode = Me._oldSelectNode
            Me._oldSelectNode = Nothing
        End If
    End Sub

    Private Sub TsmiDownPaymentsDetailProcess_Click(sender As Object, e As EventArgs) Handles TsmiDownPaymentsDetailProcess.Click
        ' The header ID comes from the selected node or its parent, so this works from a header,
        ' name or document row.
        Dim processID As Integer = __GetProcessIDFromTreeSelectedNode()

        ' The helper returns 0 for no usable selection and -1 for a bad ID. Only a positive ID
        ' opens the dialog.
        If (processID > 0) Then
            Dim processForm As FrmDPProcess = New FrmDPProcess(processID)
            processForm.ShowDialog(Me)

            ' Reloads the tree after the modal dialog closes, so changes made in it are shown.
            BtnToolbarRefresh_Click(sender, e)
        End If
    End Sub

    Private Sub TsmiDownPaymentsPrintProcess_Click(sender As Object, e As EventArgs)
        BtnToolbarRefresh_Click(sender, e)
    End Sub

    Private Sub TsmiDownPaymentsCreateDownPayment_Click(sender As Object, e As EventArgs) Handles TsmiDownPaymentsCreateDownPayment.Click
        ' The license check returns text. Any value Val reads as zero or more, including text Val
        ' cannot read (which gives 0), is treated as expired. Only a negative value lets the
        ' action go on.
        Dim rt As String = Verifica_Validade_Licensa()

        If (Val(rt) >= 0) Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim processID As Integer = __GetProcessIDFromTreeSelectedNode(), processDown As DownPaymentHeaderTable = Nothing
        Dim invoiceForm As FrmDPDownPaymentInvoice

        If (processID > 0) Then
            ' The header is read again from the database rather than taken from the tree row, so
            ' the annulled and closed checks below use current values.
            processDown = New DownPaymentHeaderTable(_modelContext, processID, Nothing)
            If Not (processDown.Refresh()) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Processo de Adiantamento!")

                MessageBox.Show("Erro ao ler Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' Status A marks an annulled process and IsActive false a closed one. Either blocks a
            ' new document, matching the menu item disabled for those tags.
            If (processDown.Status = "A") Then
                MessageBox.Show("O processo encontra-se anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If (processDown.IsActive = False) Then
                MessageBox.Show("O processo encontra-se fechado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' Passes document ID 0, where the detail handlers pass the selected document's ID.
            invoiceForm = New FrmDPDownPaymentInvoice(processDown, 0)
            invoiceForm.ShowDialog(Me)

            BtnToolbarRefresh_Click(sender, e)
        End If
    End Sub

    Private Sub TsmiDownPaymentsDetailDownPaymentInvoice_Click(sender As Object, e As EventArgs)
        Dim documentID As Integer = __GetDocumentIDFromTreeSelectedNode()
        Dim processID As Integer = __GetProcessIDFromTreeSelectedNode()
        Dim processDown As DownPaymentHeaderTable = Nothing
        Dim invoiceForm As FrmDPDownPaymentInvoice

        ' Both IDs are positive only when a document row is selected. Header and name rows carry
        ' no DownPaymentDocumentID_ name, so they give a document ID of 0.
        If (documentID > 0 AndAlso processID > 0) Then
            processDown = New DownPaymentHeaderTable(_modelContext, processID, Nothing)
            If Not (processDown.Refresh()) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Processo de Adiantamento!")

                MessageBox.Show("Erro ao ler Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            invoiceForm = New FrmDPDownPaymentInvoice(processDown, documentID)
            invoiceForm.ShowDialog(Me)

            BtnToolbarRefresh_Click(sender, e)
        End If
    End Sub

    ' -------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub BtnToolbarNew_Click(sender As Object, e As EventArgs) Handles BtnToolbarNew.Click
        ' Verifica Licença
        Dim rt As String = Verifica_Validade_Licensa()

        ' Same license rule as in TsmiDownPaymentsCreateDownPayment_Click.
        If (Val(rt) >= 0) Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Passes process ID 0, where the detail menu item passes the selected header's ID.
        Dim processForm As FrmDPProcess = New FrmDPProcess(0)
        processForm.ShowDialog(Me)

        BtnToolbarRefresh_Click(sender, e)
    End Sub

    Private Sub BtnToolbarRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnToolbarRefresh.Click
        ' Any load failure closes the whole form, so a database error during a refresh ends the
        ' session on this form.
        If Not (_LoadData()) Then
            Me.Close()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Builds the year list and the fixed status list, fills both combos, and selects the first
    ''' item of each. Returns False after logging and a message when either list cannot be built.
    ''' </summary>
    Private Function _LoadInitialData() As Boolean
        _years = __LoadYears()
        If IsNothing(_years) = True Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler anos!")

            MessageBox.Show("Erro ao ler anos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        _states = __LoadStates()
        If IsNothing(_states) = True Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler estados!")

            MessageBox.Show("Erro ao ler estados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        With Me.CmbDownPaymentsYearFilter
            .Items.Clear()
            .Items.AddRange(_years)
            ' SelectedIndex 0 needs at least one entry. __LoadYears always returns at least the
            ' current year, and __LoadStates always returns three entries.
            .SelectedIndex = 0
        End With

        With Me.CmbDownPaymentsStatusFilter
            .Items.Clear()
            .Items.AddRange(_states)
            .SelectedIndex = 0
        End With

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the whole tree from two queries with identical filters: headers ordered by ID
    ''' descending, and bodies grouped by header. Each header becomes a root node with fixed-width
    ''' text, a name child and one document child per body row. When either query fails, it shows a
    ''' message, logs the context's last exception and returns False; by then the tree has already
    ''' been cleared.
    ''' </summary>
    Private Function _LoadData() As Boolean
        ' Preparação de Dados
        Dim success As Boolean = False, dtDownPayments As DataTable = Nothing, sqlDownPayments As String = String.Empty
        Dim dtDownPaymentsBodies As DataTable = Nothing, sqlDownPaymentsBodies As String = String.Empty
        Dim dictSqlParameters As Dictionary(Of SqlParameter, Object) = Nothing
        '
        Dim filterYear As Integer
        Dim filterText As String
        Dim filterStatus As String

        Dim dictHeadersBodies As Dictionary(Of Integer, List(Of DataRow)), nodeHeaderItemIndex As Integer
        Dim nodeHeaderText As String, nodeBodyText As String, nodeDocumentText As String
        Dim rowHeaderItem As DataRow, rowBodyItem As DataRow
        Dim nodeHeaderItem As TreeNode, nodeBodyItem As TreeNode

        ' -----------------------------------------------------
        ' limpa TreeView
        ' ----------
        TrvDownPayments.Nodes.Clear()

        ' -----------------------------------------------------
        ' Cabeçalho
        ' ----------

        ' Obtem HEADERS *
        ' 1. Prepara SQL  *
        ' ----------------
        sqlDownPayments += "SELECT" & vbCrLf
        sqlDownPayments += "    ID" & vbCrLf
        sqlDownPayments += "    , Code" & vbCrLf
        sqlDownPayments += "    , Name" & vbCrLf
        sqlDownPayments += "    , CustomerID" & vbCrLf
        sqlDownPayments += "    , CustomerCode" & vbCrLf
        sqlDownPayments += "    , CustomerName" & vbCrLf
        sqlDownPayments += "    , BeginDate" & vbCrLf
        sqlDownPayments += "    , EndDate" & vbCrLf
        sqlDownPayments += "    , DownPaymentInvoiceNCount" & vbCrLf
        sqlDownPayments += "    , DownPaymentInvoiceTotal" & vbCrLf
        sqlDownPayments += "    , DownPaymentCreditNoteNCount" & vbCrLf
        sqlDownPayments += "    , DownPaymentCreditNoteTotal" & vbCrLf
        sqlDownPayments += "    , InvoiceNCount" & vbCrLf
        sqlDownPayments += "    , InvoiceTotal" & vbCrLf
        sqlDownPayments += "    , CreditNoteNCount" & vbCrLf
        sqlDownPayments += "    , CreditNoteTotal" & vbCrLf
        sqlDownPayments += "    , PaymentNCount" & vbCrLf
        sqlDownPayments += "    , PaymentTotal" & vbCrLf
        sqlDownPayments += "    , Status" & vbCrLf
        sqlDownPayments += "    , IsActive" & vbCrLf
        sqlDownPayments += "    , IsDeleted" & vbCrLf
        sqlDownPayments += "FROM DownPaymentHeader dph" & vbCrLf
        ' A process matches when its begin or end year equals the chosen year and the search text
        ' appears anywhere in its code, customer code or customer name. An empty search text gives
        ' the pattern '%%', which matches every non-null value.
        sqlDownPayments += "WHERE" & vbCrLf
        sqlDownPayments += "    (" & vbCrLf
        sqlDownPayments += "        YEAR(dph.BeginDate) = @Filter_Year OR" & vbCrLf
        sqlDownPayments += "        YEAR(dph.EndDate) = @Filter_Year" & vbCrLf
        sqlDownPayments += "    ) AND" & vbCrLf
        sqlDownPayments += "    (" & vbCrLf
        sqlDownPayments += "        dph.Code LIKE '%' + @Filter_Text + '%' OR" & vbCrLf
        sqlDownPayments += "        dph.CustomerCode Like '%' + @Filter_Text + '%' OR" & vbCrLf
        sqlDownPayments += "        dph.CustomerName Like '%' + @Filter_Text + '%'" & vbCrLf
        sqlDownPayments += "    ) AND " & vbCrLf
        ' Each state column is compared with two parameters so one filter can accept either of two
        ' values. The C and T sets pass the same value twice. The A set passes True and False for
        ' IsDeleted, so annulled processes appear whether deleted or not.
        sqlDownPayments += "(dph.Status = @Filter_Status_1 OR dph.Status = @Filter_Status_2) AND " & vbCrLf
        sqlDownPayments += "(dph.IsActive = @Filter_IsActive_1 OR dph.IsActive = @Filter_IsActive_2) AND " & vbCrLf
        sqlDownPayments += "(dph.IsDeleted = @Filter_IsDeleted_1 OR dph.IsDeleted = @Filter_IsDeleted_2)" & vbCrLf

        sqlDownPayments += "ORDER BY dph.ID DESC" & vbCrLf

        ' ---------------------------------------------------------------------------------------------------------

        ' 2. Prepara parametros SQL *
        ' --------------------------
        filterYear = CInt(Me.CmbDownPaymentsYearFilter.Items(Me.CmbDownPaymentsYearFilter.SelectedIndex))
        filterText = Me.TxtDownPaymentsFilter.Text.Trim()
        ' Only the leading code of the status entry is used. For example, "T - Terminados" split
        ' on spaces gives "T".
        filterStatus = Me.CmbDownPaymentsStatusFilter.Items(Me.CmbDownPaymentsStatusFilter.SelectedIndex).ToString.Split(CChar(" "))(0)

        dictSqlParameters = New Dictionary(Of SqlParameter, Object)()
        dictSqlParameters.Add(New SqlParameter("@Filter_Year", SqlDbType.Int), filterYear)
        ' The size is taken from the search text, so ADO.NET sends the whole text typed in the
        ' box.
        dictSqlParameters.Add(New SqlParameter("@Filter_Text", SqlDbType.VarChar), filterText)

        ' Parameter sets by code. C selects status N, active, not deleted. T selects status N,
        ' inactive, not deleted. A selects status A and inactive, deleted or not.
        If (filterStatus = "C") Then        ' PROCESSOS CORRENTES
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_1", SqlDbType.VarChar, 1), "N")
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_2", SqlDbType.VarChar, 1), "N")

            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), True)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), True)

            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_2", SqlDbType.Bit), False)

        ElseIf (filterStatus = "T") Then    ' PROCESSOS TERMINADOS
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_1", SqlDbType.VarChar, 1), "N")
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_2", SqlDbType.VarChar, 1), "N")

            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), False)

            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_2", SqlDbType.Bit), False)

        ElseIf (filterStatus = "A") Then    ' PROCESSOS ANULADOS
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_1", SqlDbType.VarChar, 1), "A")
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_2", SqlDbType.VarChar, 1), "A")

            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), False)

            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_1", SqlDbType.Bit), True)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_2", SqlDbType.Bit), False)

        End If

        ' 3. Executa Query *
        ' ------------------
        dtDownPayments = _modelContext.ExecuteReader(sqlDownPayments, dictSqlParameters, success)
        ' On failure the message comes first, then the exception kept by the context is written to
        ' its log.
        If (success = False) Then
            MessageBox.Show("Erro ao ler Processos de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Obtem BODIES *
        ' 1. Prepara SQL *
        ' ----------------
        sqlDownPaymentsBodies += "SELECT" & vbCrLf
        sqlDownPaymentsBodies += "    dpb.ID" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.HeaderID" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.Type" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.DocumentCode" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.Amount" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.TaxAmount" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.Total" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.IsIssued" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.IssueDate" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.Status" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.IsActive" & vbCrLf
        sqlDownPaymentsBodies += "    , dpb.IsDeleted" & vbCrLf
        sqlDownPaymentsBodies += "FROM DownPaymentBody dpb" & vbCrLf
        ' The WHERE clause tests the joined header's columns with the header query's filters. So
        ' only bodies whose header passes the same filters as the first query come back.
        sqlDownPaymentsBodies += "LEFT OUTER JOIN DownPaymentHeader dph ON dpb.HeaderID = dph.ID" & vbCrLf
        sqlDownPaymentsBodies += "WHERE" & vbCrLf
        sqlDownPaymentsBodies += "    (" & vbCrLf
        sqlDownPaymentsBodies += "        YEAR(dph.BeginDate) = @Filter_Year OR" & vbCrLf
        sqlDownPaymentsBodies += "        YEAR(dph.EndDate) = @Filter_Year" & vbCrLf
        sqlDownPaymentsBodies += "    ) AND" & vbCrLf
        sqlDownPaymentsBodies += "    (" & vbCrLf
        sqlDownPaymentsBodies += "        dph.Code LIKE '%' + @Filter_Text + '%' OR" & vbCrLf
        sqlDownPaymentsBodies += "        dph.CustomerCode Like '%' + @Filter_Text + '%' OR" & vbCrLf
        sqlDownPaymentsBodies += "        dph.CustomerName Like '%' + @Filter_Text + '%'" & vbCrLf
        sqlDownPaymentsBodies += "    ) AND " & vbCrLf
        sqlDownPaymentsBodies += "(dph.Status = @Filter_Status_1 OR dph.Status = @Filter_Status_2) AND " & vbCrLf
        sqlDownPaymentsBodies += "(dph.IsActive = @Filter_IsActive_1 OR dph.IsActive = @Filter_IsActive_2) AND " & vbCrLf
        sqlDownPaymentsBodies += "(dph.IsDeleted = @Filter_IsDeleted_1 OR dph.IsDeleted = @Filter_IsDeleted_2)" & vbCrLf

        ' Rows are ordered by header ID, then by type rank ascending, then by newest issue date
        ' within one rank. FT, NC and PC have rank 3 and come before NCA (4), which comes before
        ' FTA (5). The grouping loop keeps this order in each header's list, so it is the order of
        ' the document nodes.
        sqlDownPaymentsBodies += "ORDER BY dph.ID, (CASE dpb.Type WHEN 'FTA' THEN 5 WHEN 'NCA' THEN 4 WHEN 'FT' THEN 3 WHEN 'NC' THEN 3 WHEN 'PC' THEN 3 END) ASC, dpb.IssueDate DESC" & vbCrLf

        ' ---------------------------------------------------------------------------------------------------------

        ' 2. Prepara parametros SQL *
        ' --------------------------
        filterYear = CInt(Me.CmbDownPaymentsYearFilter.Items(Me.CmbDownPaymentsYearFilter.SelectedIndex))
        filterText = Me.TxtDownPaymentsFilter.Text.Trim()

        ' A new dictionary with new parameter objects is built for the second query. filterStatus
        ' is reused from the header query, so both queries select the same processes.
        dictSqlParameters = New Dictionary(Of SqlParameter, Object)()
        dictSqlParameters.Add(New SqlParameter("@Filter_Year", SqlDbType.Int), filterYear)
        dictSqlParameters.Add(New SqlParameter("@Filter_Text", SqlDbType.VarChar), filterText)

        If (filterStatus = "C") Then        ' PROCESSOS CORRENTES
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_1", SqlDbType.VarChar, 1), "N")
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_2", SqlDbType.VarChar, 1), "N")

            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), True)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), True)

            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_2", SqlDbType.Bit), False)

        ElseIf (filterStatus = "T") Then    ' PROCESSOS TERMINADOS
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_1", SqlDbType.VarChar, 1), "N")
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_2", SqlDbType.VarChar, 1), "N")

            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), False)

            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_2", SqlDbType.Bit), False)

        ElseIf (filterStatus = "A") Then    ' PROCESSOS ANULADOS
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_1", SqlDbType.VarChar, 1), "A")
            dictSqlParameters.Add(New SqlParameter("@Filter_Status_2", SqlDbType.VarChar, 1), "A")

            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), False)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), False)

            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_1", SqlDbType.Bit), True)
            dictSqlParameters.Add(New SqlParameter("@Filter_IsDeleted_2", SqlDbType.Bit), False)

        End If

        ' 3. Executa Query *
        ' ------------------
        dtDownPaymentsBodies = _modelContext.ExecuteReader(sqlDownPaymentsBodies, dictSqlParameters, success)
        If (success = False) Then
            MessageBox.Show("Erro ao ler corpo de Processos de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Posiciona todos os corpos pelo header respectivo
        dictHeadersBodies = New Dictionary(Of Integer, List(Of DataRow))()
        ' Groups body rows by HeaderID, keeping the query order within each list.
        For Each rowBodyItem In dtDownPaymentsBodies.Rows
            If Not (dictHeadersBodies.ContainsKey(CInt(rowBodyItem("HeaderID")))) Then
                dictHeadersBodies.Add(CInt(rowBodyItem("HeaderID")), New List(Of DataRow)())
            End If

            dictHeadersBodies(CInt(rowBodyItem("HeaderID"))).Add(rowBodyItem)
        Next

        ' Every returned header gets a list, even an empty one. The lookup while adding document
        ' nodes therefore never misses a key for a header without bodies.
        For Each rowHeaderItem In dtDownPayments.Rows
            If Not (dictHeadersBodies.ContainsKey(CInt(rowHeaderItem("ID")))) Then
                dictHeadersBodies.Add(CInt(rowHeaderItem("ID")), New List(Of DataRow)())
            End If
        Next

        ' 6. Passa para a TrvDownPayments *
        ' --------------------
        nodeHeaderItemIndex = 0

        For Each rowHeaderItem In dtDownPayments.Rows
            nodeHeaderText = String.Empty
            nodeBodyText = String.Empty
            nodeDocumentText = String.Empty

            ' ---------------------------------------------------------------------------------------------------------

            nodeHeaderText = nodeHeaderText & " " & rowHeaderItem("Code").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)
            ' Each field is padded and then cut with Substring to an exact width. For example, a
            ' customer code of three characters gets five trailing spaces, and a twelve-character
            ' code keeps only its first eight.
            nodeHeaderText += "  " & (CStr(rowHeaderItem("CustomerCode"))).PadRight(8, CChar(" ")).Substring(0, 8)

            nodeHeaderText += " -"
            ' & is doubled so TextRenderer in DrawNode shows it as a literal character instead of
            ' taking it as a mnemonic prefix.
            nodeHeaderText = nodeHeaderText & " " & (CStr(rowHeaderItem("CustomerName"))).PadRight(39, CChar(" ")).Substring(0, 39).Replace("&", "&&")

            ' Dates and totals use the value's default ToString, so their look follows the current
            ' culture. Anything longer than ten characters is cut.
            nodeHeaderText += "  " & rowHeaderItem("BeginDate").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)
            nodeHeaderText += "       " & rowHeaderItem("EndDate").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)


            nodeHeaderText += "   " & rowHeaderItem("DownPaymentInvoiceTotal").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)
            nodeHeaderText += "  " & rowHeaderItem("DownPaymentCreditNoteTotal").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)
            nodeHeaderText += "  " & rowHeaderItem("InvoiceTotal").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)
            nodeHeaderText += "  " & rowHeaderItem("CreditNoteTotal").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)
            nodeHeaderText += "  " & rowHeaderItem("PaymentTotal").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)

            ' ---------------------------------------------------------------------------------------------------------

            nodeHeaderText += "     "

            ' First flag column: X for a process that is not active and not annulled, otherwise -.
            If (rowHeaderItem("IsActive") = False And rowHeaderItem("Status") <> "A") Then
                nodeHeaderText += "  X"
            Else
                nodeHeaderText += "  -"
            End If

            ' Second flag column: - for status N, X for status A or a deleted row, ? for any other
            ' status.
            If (rowHeaderItem("Status") = "N") Then
                nodeHeaderText += "  -"
            ElseIf (rowHeaderItem("Status") = "A" Or rowHeaderItem("IsDeleted") = True) Then
                nodeHeaderText += "  X"
            Else
                nodeHeaderText += "  ?"
            End If

            ' ---------------------------------------------------------------------------------------------------------

            nodeHeaderItem = New TreeNode(nodeHeaderText)
            ' The tag suffix comes from the first matching rule. _Aborted for status A, _Inactive
            ' when not active, _PC when it has payments, _FT when it has invoices. _FTA when it
            ' has down-payment invoices and no down-payment credit notes. Otherwise the tag stays
            ' DownPayment. Example: status N, active, PaymentNCount 0 and InvoiceNCount 2 give
            ' DownPayment_FT, drawn bold dark red.
            nodeHeaderItem.Tag = "DownPayment"

            If (rowHeaderItem("Status") = "A") Then
                nodeHeaderItem.Tag &= "_Aborted"
            ElseIf (rowHeaderItem("IsActive") = False) Then
                nodeHeaderItem.Tag &= "_Inactive"
            ElseIf (rowHeaderItem("PaymentNCount") > 0) Then
                nodeHeaderItem.Tag &= "_PC"
            ElseIf (rowHeaderItem("InvoiceNCount") > 0) Then
                nodeHeaderItem.Tag &= "_FT"
            ElseIf (rowHeaderItem("DownPaymentInvoiceNCount") > 0D _
                And rowHeaderItem("DownPaymentCreditNoteNCount") = 0D) Then
                nodeHeaderItem.Tag &= "_FTA"
            End If

            ' The Name carries the header ID, for example DownPaymentID_42, which
            ' __GetProcessIDFromTreeSelectedNode parses back.
            nodeHeaderItem.Name = "DownPaymentID_" & rowHeaderItem("ID")

            ' ---------------------------------------------------------------------------------------------------------

            TrvDownPayments.Nodes.Add(nodeHeaderItem)

            ' Adiciona o corpo
            nodeBodyText = "          " & (CStr(rowHeaderItem("Name"))).PadRight(74, CChar(" ")).Substring(0, 74)

            nodeBodyItem = New TreeNode(nodeBodyText)
            ' The name node follows the header rules with two differences. _FT needs more invoices
            ' than credit notes, and _FTA needs more down-payment invoices than down-payment
            ' credit notes. With InvoiceNCount 1 and CreditNoteNCount 1, the header is _FT but the
            ' name node falls through to the down-payment test.
            nodeBodyItem.Tag = "DownPaymentName"

            If (rowHeaderItem("Status") = "A") Then
                nodeBodyItem.Tag &= "_Aborted"
            ElseIf (rowHeaderItem("IsActive") = False) Then
                nodeBodyItem.Tag &= "_Inactive"
            ElseIf (rowHeaderItem("PaymentNCount") > 0) Then
                nodeBodyItem.Tag &= "_PC"
            ElseIf (rowHeaderItem("InvoiceNCount") > rowHeaderItem("CreditNoteNCount")) Then
                nodeBodyItem.Tag &= "_FT"
            ElseIf (rowHeaderItem("DownPaymentInvoiceNCount") > rowHeaderItem("DownPaymentCreditNoteNCount")) Then
                nodeBodyItem.Tag &= "_FTA"
            End If

            ' Children are added through the root collection by index. nodeHeaderItemIndex is
            ' advanced once per header, so it always points at the header just added.
            TrvDownPayments.Nodes(nodeHeaderItemIndex).Nodes.Add(nodeBodyItem)

            ' Adiciona linhas de fatura
            For Each rowBodyItem In dictHeadersBodies(CInt(rowHeaderItem("ID")))
                nodeDocumentText = String.Empty
                ' A fixed 61-space indent places the document date and code to the right of the
                ' header's code and customer text.
                nodeDocumentText += "".PadLeft(61, CChar(" "))
                nodeDocumentText = nodeDocumentText & " " & rowBodyItem("IssueDate").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)

                nodeDocumentText = nodeDocumentText & " " & CStr(rowBodyItem("DocumentCode")).PadLeft(16, CChar(" ")).Substring(0, 16)
                nodeDocumentText += "".PadLeft(1, CChar(" "))

                ' Dots before the total shift it 12 characters per type: FTA none, NCA 12, FT 24,
                ' NC 36, PC 48. This is the same 12-character step as the five header total
                ' fields, each two spaces plus ten characters.
                If (rowBodyItem("Type").ToString.Trim = "NCA") Then
                    nodeDocumentText += "".PadLeft(12, CChar("."))
                ElseIf (rowBodyItem("Type").ToString.Trim = "FT") Then
                    nodeDocumentText += "".PadLeft(24, CChar("."))
                ElseIf (rowBodyItem("Type").ToString.Trim = "NC") Then
                    nodeDocumentText += "".PadLeft(36, CChar("."))
                ElseIf (rowBodyItem("Type").ToString.Trim = "PC") Then
                    nodeDocumentText += "".PadLeft(48, CChar("."))
                End If

                nodeDocumentText += "  " & rowBodyItem("Total").ToString.PadLeft(10, CChar(" ")).Substring(0, 10)

                ' Trailing spaces balance the dots, so every row has the same width before the
                ' flag columns. 12+41, 24+29, 36+17 and 48+5 all make 53, as does 0+53 for any
                ' other type.
                If (rowBodyItem("Type").ToString.Trim = "NCA") Then
                    nodeDocumentText += "".PadLeft(41, CChar(" "))
                ElseIf (rowBodyItem("Type").ToString.Trim = "FT") Then
                    nodeDocumentText += "".PadLeft(29, CChar(" "))
                ElseIf (rowBodyItem("Type").ToString.Trim = "NC") Then
                    nodeDocumentText += "".PadLeft(17, CChar(" "))
                ElseIf (rowBodyItem("Type").ToString.Trim = "PC") Then
                    nodeDocumentText += "".PadLeft(5, CChar(" "))
                Else
                    nodeDocumentText += "".PadLeft(53, CChar(" "))
                End If

                ' This closed flag reads the body's IsActive but is suppressed when the header has
                ' status A. The status flag below reads only the body.
                If (rowBodyItem("IsActive") = False And rowHeaderItem("Status") <> "A") Then
                    nodeDocumentText += "  X"
                Else
                    nodeDocumentText += "  -"
                End If

                If (rowBodyItem("Status") = "N") Then
                    nodeDocumentText += "  -"
                ElseIf (rowBodyItem("Status") = "A" Or rowBodyItem("IsDeleted") = True) Then
                    nodeDocumentText += "  X"
                Else
                    nodeDocumentText += "  ?"
                End If

                Dim nodeDocumentItem As TreeNode = New TreeNode(nodeDocumentText)
                nodeDocumentItem.Tag = "DownPaymentDocument"

                ' _Aborted when the header or the body is annulled, _Temp when the document is not
                ' issued, otherwise _ plus the body type. For example, an issued NCA row gives
                ' DownPaymentDocument_NCA.
                If (rowHeaderItem("Status") = "A" Or rowBodyItem("Status") = "A") Then
                    nodeDocumentItem.Tag &= "_Aborted"
                ElseIf (rowBodyItem("IsIssued") = False) Then
                    nodeDocumentItem.Tag &= "_Temp"
                Else
                    nodeDocumentItem.Tag &= "_" & rowBodyItem("Type")
                End If

                ' The Name carries the body ID, which __GetDocumentIDFromTreeSelectedNode parses
                ' back.
                nodeDocumentItem.Name = "DownPaymentDocumentID_" & rowBodyItem("ID")

                TrvDownPayments.Nodes(nodeHeaderItemIndex).Nodes.Add(nodeDocumentItem)
            Next

            ' ---------------------------------------------------------------------------------------------------------

            ' Contadores
            nodeHeaderItemIndex += 1
        Next

        Return True
    End Function

    ''' <summary>
    ''' The query emits each distinct year followed by a space, and FOR XML PATH('') joins them,
    ''' newest first, into one scalar string that is split here. Returns Nothing when the query
    ''' fails.
    ''' </summary>
    Private Function __LoadYears() As String()
        Dim rtYears() As String = Nothing, rtSuccess As Boolean
        ' A document's year is that of its conclusion date or, when that is null, its issue date.
        ' Only documents with Emitir 1, InvoiceStatus other than A, and one of the two listed
        ' Tipo_Doc values are counted.
        Dim sqlYears As String = "SELECT DISTINCT CONVERT(VARCHAR(4), YEAR(ISNULL(Data_Conclusao, DataEmissao))) + ' ' FROM Documento_Cb WHERE Emitir = 1 AND InvoiceStatus <> 'A' AND (Tipo_Doc = " & 31 & " OR Tipo_Doc = " & 32 & ") ORDER BY CONVERT(VARCHAR(4), YEAR(ISNULL(Data_Conclusao, DataEmissao))) + ' ' DESC FOR XML PATH('')"
        Dim rtValues As Object, rtCurrentYear As String

        rtValues = _modelContext.ExecuteScalar(sqlYears, Nothing, rtSuccess)
        If (rtSuccess = False) Then
            _modelContext.LogException(_modelContext.LastException)
            Return Nothing
        End If

        ' Example: a scalar "Y1 Y2 " is trimmed to "Y1 Y2" and split into two entries. No rows
        ' give Nothing or an empty string, which falls back to the current year alone.
        rtCurrentYear = If(IsNothing(rtValues) = True, "", CStr(rtValues).Trim)

        If (rtCurrentYear = "") Then
            rtCurrentYear = DateTime.Now.Year.ToString
        End If

        rtYears = rtCurrentYear.Split(CChar(" "))

        ' When the current year is absent it is put first and the others move down one place. It
        ' can therefore be chosen before any matching document exists.
        If Not (rtYears.Contains(DateTime.Now.Year.ToString)) Then
            Dim rtNewYears(0 To rtYears.Length) As String

            rtNewYears(0) = DateTime.Now.Year.ToString

            For i = 0 To rtYears.Length - 1
                rtNewYears(i + 1) = rtYears(i)
            Next

            rtYears = rtNewYears
        End If

        Return rtYears
    End Function

    ''' <summary>
    ''' Fixed list of three filter entries. _LoadData uses only the letter before the first space.
    ''' </summary>
    Private Function __LoadStates() As String()
        Dim rtStates(0 To 2) As String

        rtStates(0) = "C - Em Curso"
        rtStates(1) = "T - Terminados"
        rtStates(2) = "A - Anulados"

        Return rtStates
    End Function

    ''' <summary>
    ''' Returns the header ID for the selected node: the node itself when it is a root, otherwise
    ''' its parent, which in the tree built by _LoadData is a header. Returns 0 when nothing is
    ''' selected or the name lacks DownPaymentID_. Returns -1 when the number cannot be converted or
    ''' is not positive.
    ''' </summary>
    Private Function __GetProcessIDFromTreeSelectedNode() As Integer
        Dim rtProcessID As Integer = 0, rtHeaderNode As TreeNode

        If (IsNothing(TrvDownPayments.SelectedNode)) Then
            Return 0
        Else
            rtHeaderNode = If(IsNothing(TrvDownPayments.SelectedNode.Parent), TrvDownPayments.SelectedNode, TrvDownPayments.SelectedNode.Parent)

            If (IsNothing(rtHeaderNode)) Then
                Return 0
            ElseIf (rtHeaderNode.Name.IndexOf("DownPaymentID_") = -1) Then
                Return 0
            ElseIf Not (IsNumeric(rtHeaderNode.Name.Replace("DownPaymentID_", String.Empty))) Then
                Return 0
            End If

            ' Text that IsNumeric accepts can still be too large for CInt. The conversion
            ' exception is caught and reported as -1.
            Try
                rtProcessID = CInt(rtHeaderNode.Name.Replace("DownPaymentID_", String.Empty))
            Catch ex As Exception
                Return -1
            End Try

            If (rtProcessID <= 0) Then
                Return -1
            End If

            Return rtProcessID
        End If
    End Function

    ''' <summary>
    ''' Only the selected node itself is checked, so header and name rows return 0. -1 marks a
    ''' document name whose number cannot be converted or is not positive.
    ''' </summary>
    Private Function __GetDocumentIDFromTreeSelectedNode() As Integer
        Dim rtDocumentID As Integer = 0, rtBodyNode As TreeNode

        rtBodyNode = Me.TrvDownPayments.SelectedNode

        If (IsNothing(rtBodyNode)) Then
            Return 0
        ElseIf (IsNothing(rtBodyNode)) Then
            Return 0
        ElseIf (rtBodyNode.Name.IndexOf("DownPaymentDocumentID_") = -1) Then
            Return 0
        ElseIf Not (IsNumeric(rtBodyNode.Name.Replace("DownPaymentDocumentID_", String.Empty))) Then
            Return 0
        End If

        Try
            ' Converts through Long first. A number too large for Integer throws and is caught.
            rtDocumentID = CInt(CLng(rtBodyNode.Name.Replace("DownPaymentDocumentID_", String.Empty)))
        Catch ex As Exception
            rtDocumentID = -1
        End Try

        If (rtDocumentID <= 0) Then
            Return -1
        End If

        Return rtDocumentID
    End Function

    ' -------------------------------------------------------------------------------------------------------------------------------------------------


    Private Function __LoadConfiguracao() As ConfiguracoesTable
        ' Prepara
        Dim rtEntityContext As EntityContext(Of ConfiguracoesTable) = New EntityContext(Of ConfiguracoesTable)(_modelContext, New ConfiguracoesTable(_modelContext, Nothing, Nothing))
        ' Executa
        Dim rtListas As Dictionary(Of String, ConfiguracoesTable) = rtEntityContext.List(Nothing, Nothing, Nothing)

        ' All configuration rows are listed with no filters. Nothing or an empty result makes
        ' Shown close the form; otherwise the last entry in the dictionary's enumeration is used.
        If IsNothing(rtListas) = True Then
            Return Nothing
        ElseIf rtListas.Count = 0 Then
            Return Nothing
        Else
            ' Disponibiliza 
            Return rtListas.Values.Last
        End If
    End Function

    ''' <summary>
    ''' Double-clicking a document row opens the form for that document's type. Header and name rows
    ''' give a document ID of 0 and do nothing.
    ''' </summary>
    Private Sub TrvDownPayments_DoubleClick(sender As Object, e As EventArgs) Handles TrvDownPayments.DoubleClick
        Dim documentID As Integer = __GetDocumentIDFromTreeSelectedNode()
        Dim processID As Integer = __GetProcessIDFromTreeSelectedNode()
        Dim processDown As DownPaymentHeaderTable = Nothing
        Dim rowDown As DownPaymentBodyTable = Nothing

        If (documentID > 0 AndAlso processID > 0) Then
            processDown = New DownPaymentHeaderTable(_modelContext, processID, Nothing)
            If Not (processDown.Refresh()) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Processo de Adiantamento!")

                MessageBox.Show("Erro ao ler Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' The body is read on its own because its Type, not the tree tag, decides which form
            ' opens. A missing or blank type stops with a message.
            rowDown = New DownPaymentBodyTable(_modelContext, documentID, Nothing)
            If Not (rowDown.Refresh()) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Corpo de Processo de Adiantamento!")

                MessageBox.Show("Erro ao ler Corpo de Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If (IsNothing(rowDown.Type)) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Tipo de Linha de Processo de Adiantamento!")

                MessageBox.Show("Erro ao ler Tipo de Linha de Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            ElseIf (rowDown.Type.Trim.Length = 0) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Tipo de Linha de Processo de Adiantamento (não encontrado)!")

                MessageBox.Show("Erro ao ler Tipo de Linha de Processo de Adiantamento (não encontrado)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' Each type opens its own form with the header just read and the document ID. Any
            ' other type opens no form, but the tree is still reloaded.
            If (rowDown.Type = "FTA") Then
                Dim downPaymentInvoiceForm As FrmDPDownPaymentInvoice = New FrmDPDownPaymentInvoice(processDown, documentID)
                downPaymentInvoiceForm.ShowDialog(Me)

            ElseIf (rowDown.Type = "NCA") Then
                Dim downPaymentCreditNoteForm As FrmDPDownPaymentCreditNote = New FrmDPDownPaymentCreditNote(processDown, documentID)
                downPaymentCreditNoteForm.ShowDialog(Me)

            ElseIf (rowDown.Type = "FT") Then
                Dim invoiceForm As FrmDPInvoice = New FrmDPInvoice(processDown, documentID)
                invoiceForm.ShowDialog(Me)

            ElseIf (rowDown.Type = "NC") Then
                Dim creditNoteForm As FrmDPCreditNote = New FrmDPCreditNote(processDown, documentID)
                creditNoteForm.ShowDialog(Me)

            ElseIf (rowDown.Type = "PC") Then
                Dim paymentForm As FrmDPPayment = New FrmDPPayment(processDown, documentID)
                paymentForm.ShowDialog(Me)

            End If

            ' Rebuilds the tree after whichever dialog was shown.
            BtnToolbarRefresh_Click(sender, e)
        End If
    End Sub

    Private Sub BtnToolbarCancel_Click(sender As Object, e As EventArgs) Handles BtnToolbarCancel.Click

    End Sub

End Class
