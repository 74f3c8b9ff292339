' Shows a tracking tree for one document header: how its lines were carried into other documents,
' grouped by document type, with colours and icons for status and how much of each line has been
' consumed. The constructor stores the header id, Load hides a column, Shown opens a ModelContext
' and builds the whole tree, and Closed closes that context. Every table object made in Shown
' shares the `_modelContext` field. The tree holds up to four levels: document type, document,
' document line, and the lines of other documents that took quantity from that line.
Imports MessageBox = BrirobexComponents.MessageBox
Public Class FrmTraceDocumentosV2
    ''' <summary>
    ''' Created and opened at the start of Shown, then passed to every DocumentoCbTable,
    ''' DocumentoLnTable, TiposDocumentosTable and DocumentExportTable built there, and closed again
    ''' in Closed.
    ''' </summary>
    Private _modelContext As Model.ModelContext

    ''' <summary>
    ''' Header id of the document being traced; Shown loads it into a DocumentoCbTable and later
    ''' compares its EntityId with each tracked document key to highlight it.
    ''' </summary>
    Private _id As Long

    ''' <summary>
    ''' Only stores the id; all database work waits until the form is shown.
    ''' </summary>
    Public Sub New(id As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _id = id
    End Sub

    ''' <summary>
    ''' Runs before Shown, so column index 1 is already hidden when the tree is filled.
    ''' </summary>
    Private Sub FrmTraceDocumentosV2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()
        TlvTracking.Columns(1).Hidden = True

    End Sub

    ''' <summary>
    ''' Builds the tree in one pass; BeginUpdate and SuspendLayout here are paired with ResumeLayout
    ''' and EndUpdate in the Finally block below.
    ''' </summary>
    Private Sub FrmTraceDocumentosV2_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TlvTracking.Nodes.Clear()
        TlvTracking.BeginUpdate()
        TlvTracking.SuspendLayout()

        ' A fresh context per form instance; if it cannot open, the failure is logged, the user is
        ' told and the form closes without building anything.
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
        If Not _modelContext.Open() Then
            ' Log line layout is user, date, time, form title, the fixed tag "INICIO" and the
            ' message, joined by " : ", " - " and " @ ".
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - " + "INICIO" + " - " + "Erro ao aceder a base de dados!")
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        Try
        ' Header of the traced document; a False Refresh means it could not be read, and the tree
        ' stays empty.
        Dim Cabecalho_oDoc As Model.DocumentoCbTable = New Model.DocumentoCbTable(_modelContext, _id)
        If Not Cabecalho_oDoc.Refresh() Then
            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim oEx As Model.DocumentExportTable = New Model.DocumentExportTable(_modelContext)
        oEx.Init()
        ' Starts as Nothing and is handed to DocumentTracking2; if it is still Nothing at the line
        ' check further down, no document line gets link nodes.
        Dim documentlinks As Dictionary(Of Integer, Dictionary(Of Long, Dictionary(Of Long, KeyValuePair(Of String, String)))) = Nothing
        ' Outer key is a document type id (used to load TiposDocumentosTable below); inner key is
        ' a document id and inner value is either the marker "---" or an encoded status and code
        ' string.
        Dim dict_Arvore As Dictionary(Of Integer, Dictionary(Of Long, String)) = oEx.DocumentTracking2(Cabecalho_oDoc, documentlinks)
        If IsNothing(dict_Arvore) Then
            MessageBox.Show("Erro ao ler tabela de exportações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' An empty result, or an empty first group, is reported as an error instead of showing an
        ' empty tree.
        If dict_Arvore.Count = 0 Then
            MessageBox.Show("Erro ao ler tabela de exportações #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If dict_Arvore(dict_Arvore.Keys(0)).Count = 0 Then
            MessageBox.Show("Erro ao ler tabela de exportações #3", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        ' Each entry becomes one top-level node, labelled with the document type abbreviation.
        For Each ItemKV In dict_Arvore


            ' Starts from the traced document's own type; it is replaced below only when real
            ' tracking data exists.
            Dim tdCabecalho As Model.TiposDocumentosTable = Cabecalho_oDoc.GetTipoDocumento
            If IsNothing(tdCabecalho) Then
                MessageBox.Show("Erro ao ler tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If IsNothing(tdCabecalho.EntityId) Then
                MessageBox.Show("Erro ao obter tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The "---" test always looks at the first value of the first group, not at the
            ' current entry, so one answer applies to every group in the loop.
            If dict_Arvore(dict_Arvore.Keys(0))(dict_Arvore(dict_Arvore.Keys(0)).Keys(0)) <> "---" Then
                tdCabecalho = New Model.TiposDocumentosTable(_modelContext, , ItemKV.Key)
                If Not tdCabecalho.Refresh Then
                    MessageBox.Show("Erro ao ler tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If


            If IsNothing(tdCabecalho.Abreviatura) Then
                MessageBox.Show("Erro ao ler obter abreviatura de tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If tdCabecalho.Abreviatura.Trim.Length = 0 Then
                MessageBox.Show("Erro ao ler obter abreviatura de tipo de documento (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Group node text is the trimmed abbreviation, so the two checks above make sure it is
            ' neither Nothing nor blank.
            Dim tlTp As WinControls.ListView.TreeListNode = New WinControls.ListView.TreeListNode(tdCabecalho.Abreviatura.Trim)
            tlTp.Font = New Font("Consolas", 12, FontStyle.Bold)
            tlTp.ExpandAll()


            ' With the "---" marker, only the traced document itself is listed under its type,
            ' with no lines and no link data.
            If dict_Arvore(dict_Arvore.Keys(0))(dict_Arvore(dict_Arvore.Keys(0)).Keys(0)) = "---" Then
                Dim tlvHeader = New WinControls.ListView.TreeListNode(Cabecalho_oDoc.Codigo)
                tlvHeader.Font = New Font("Consolas", 10, FontStyle.Regular)
                tlTp.Nodes.Add(tlvHeader)

                ' Colour is set from Emitir and InvoiceStatus: not Emitir with "A" is Orange,
                ' otherwise Gray; Emitir with "A" is Red, otherwise DarkBlue.
                If Not Cabecalho_oDoc.Emitir Then
                    If Cabecalho_oDoc.InvoiceStatus = "A" Then
                        tlvHeader.ForeColor = Color.Orange
                    Else
                        tlvHeader.ForeColor = Color.Gray
                    End If
                Else
                    If Cabecalho_oDoc.InvoiceStatus = "A" Then
                        tlvHeader.ForeColor = Color.Red
                    Else
                        tlvHeader.ForeColor = Color.DarkBlue
                    End If
                End If
            Else

                ' Key is a document header id; value must look like "1N@ABC123": one digit, one of
                ' A, N or E, an "@", then the document code.
                For Each KV In ItemKV.Value

                    If IsNothing(KV.Value) Then
                        MessageBox.Show("Erro ao ler obter informação de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If KV.Value.Trim.Length = 0 Then
                        MessageBox.Show("Erro ao ler obter informação de documento (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If KV.Value.Trim.IndexOf("@") = -1 Then
                        MessageBox.Show("Erro ao ler obter informação de documento (dados incorretos)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    ' Exactly two parts are required, so a code containing "@" is rejected as
                    ' well.
                    Dim myArr As String() = KV.Value.Trim.Split("@"c)
                    If myArr.Count <> 2 Then
                        MessageBox.Show("Erro ao ler obter informação de documento (dados incorretos #2)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    ' The prefix must be two characters, a digit followed by the state letter;
                    ' e.g. "1N@ABC123" gives intStatus 1, strEstado "N", strCodigo "ABC123".
                    If myArr(0).Length <> 2 Then
                        MessageBox.Show("Erro ao ler obter informação de documento (dados incorretos #3)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If Not IsNumeric(myArr(0)(0).ToString) Then
                        MessageBox.Show("Erro ao ler obter informação de documento (dados incorretos #4)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If myArr(0)(1) <> "A" And myArr(0)(1) <> "N" And myArr(0)(1) <> "E" Then
                        MessageBox.Show("Erro ao ler obter informação de documento (dados incorretos #5)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    ' Any digit 0 to 9 is accepted, but only zero versus non-zero changes the
                    ' colours below.
                    Dim intStatus As Integer = CInt(myArr(0)(0).ToString)
                    Dim strEstado As String = myArr(0)(1).ToString
                    Dim strCodigo As String = myArr(1)


                    Dim tlvHeader = New WinControls.ListView.TreeListNode(strCodigo)
                    ' The traced document is shown bold, on a Cyan background and in brackets; the
                    ' Cyan background is what the expand logic further down looks for.
                    If KV.Key.ToString = Cabecalho_oDoc.EntityId.ToString Then
                        tlvHeader.Font = New Font("Consolas", 10, FontStyle.Bold)
                        tlvHeader.BackColor = Color.Cyan
                        tlvHeader.Text = "[ " + tlvHeader.Text + " ]"
                    Else
                        tlvHeader.Font = New Font("Consolas", 10, FontStyle.Regular)
                    End If
                    tlTp.Nodes.Add(tlvHeader)


                    ' Colour matrix for documents: status 0 gives E OrangeRed, A DarkOrange, other
                    ' Gray; non-zero gives E Red, A PaleVioletRed, other DarkBlue. The icon loop
                    ' near the end maps these exact colours to images, so both places must change
                    ' together.
                    If intStatus = 0 Then
                        If strEstado = "E" Then
                            tlvHeader.ForeColor = Color.OrangeRed
                        ElseIf strEstado = "A" Then
                            tlvHeader.ForeColor = Color.DarkOrange
                        Else
                            tlvHeader.ForeColor = Color.Gray
                        End If
                    Else
                        If strEstado = "E" Then
                            tlvHeader.ForeColor = Color.Red
                        ElseIf strEstado = "A" Then
                            tlvHeader.ForeColor = Color.PaleVioletRed
                        Else
                            tlvHeader.ForeColor = Color.DarkBlue
                        End If
                    End If


                    ' Documents in state "E" get an empty line set, so their node has no children;
                    ' any other state reloads the header by id and reads its lines.
                    Dim cb_Lines As Dictionary(Of String, Model.DocumentoLnTable) = Nothing
                    If strEstado = "E" Then
                        cb_Lines = New Dictionary(Of String, Model.DocumentoLnTable)
                    Else
                        Dim cb_Header As Model.DocumentoCbTable = New Model.DocumentoCbTable(_modelContext, KV.Key)
                        If Not cb_Header.Refresh Then
                            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        cb_Lines = cb_Header.GetLines
                        If IsNothing(cb_Lines) Then
                            MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If
                    If cb_Lines.Count > 0 And Not IsNothing(documentlinks) Then

                        For Each itemLine In cb_Lines
                            Dim strText As String = itemLine.Value.Linha.ToString.Trim.PadLeft(3, " "c).Substring(0, 3) + " - " + itemLine.Value.Descricao.Trim.PadRight(47, " "c).Substring(0, 47) + " " + itemLine.Value.Quantidade.ToString.Trim.PadLeft(10, " "c).Substring(0, 10)
                            Dim lvSd = New WinControls.ListView.TreeListNode(strText)
                            ' Line quantity, or 0 when not numeric; the percentage code later
                            ' reads it back through SubItems(0).Text as this line's total.
                            lvSd.SubItems.Add(If(Not IsNumeric(itemLine.Value.Quantidade), 0, itemLine.Value.Quantidade).Value)
                            lvSd.Font = New Font("Consolas", 9, FontStyle.Regular)
                            tlvHeader.Nodes.Add(lvSd)

                            ' Line nodes use the same colour matrix as their document node.
                            If intStatus = 0 Then
                                If strEstado = "E" Then
                                    lvSd.ForeColor = Color.OrangeRed
                                ElseIf strEstado = "A" Then
                                    lvSd.ForeColor = Color.DarkOrange
                                Else
                                    lvSd.ForeColor = Color.Gray
                                End If
                            Else
                                If strEstado = "E" Then
                                    lvSd.ForeColor = Color.Red
                                ElseIf strEstado = "A" Then
                                    lvSd.ForeColor = Color.PaleVioletRed
                                Else
                                    lvSd.ForeColor = Color.DarkBlue
                                End If
                            End If

                            ' Link lookup path is document type EntityId, then document id, then
                            ' line EntityId; each match holds a pair of ";"-separated lists whose
                            ' positions must match.
                            If documentlinks.Keys.Contains(tdCabecalho.EntityId) Then

                                If documentlinks(tdCabecalho.EntityId).Keys.Contains(KV.Key) Then

                                    If documentlinks(tdCabecalho.EntityId)(KV.Key).Count > 0 Then

                                        For Each ItemdDL In documentlinks(tdCabecalho.EntityId)(KV.Key)

                                            ' Only the first link entry for this line is used; the
                                            ' Exit For below leaves the scan after it.
                                            If itemLine.Value.EntityId = ItemdDL.Key Then

                                                If ItemdDL.Value.Key.Trim.Length > 0 Then

                                                    ' Key holds references to lines, Value holds
                                                    ' "quantity:code" entries; ImpCQn is indexed with
                                                    ' the same i as ImpCLn.
                                                    Dim ImpCLn As String() = ItemdDL.Value.Key.Split(";"c)
                                                    Dim ImpCQn As String() = ItemdDL.Value.Value.Split(";"c)
                                                    Dim strTitulo As String = String.Empty

                                                    For i As Integer = 0 To ImpCLn.Count - 1

                                                        Dim V = New Model.DocumentoLnTable(_modelContext, ImpCLn(i))
                                                        V.Init()
                                                        ' IsInDatabase is read as a count: -1 or above 1
                                                        ' stops with an error, 0 leaves V unread so its line
                                                        ' number shows as "???", and 1 loads the line.
                                                        Dim idVLn As Integer = V.IsInDatabase()
                                                        If idVLn = -1 Or idVLn > 1 Then
                                                            MessageBox.Show("Erro ao verificar existência de linha de documento #2 (" + ImpCLn(i) + ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                            Exit Sub
                                                        End If
                                                        If idVLn = 1 Then
                                                            If Not V.Refresh() Then
                                                                MessageBox.Show("Erro ao ler documento #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                                Exit Sub
                                                            End If
                                                        End If

                                                        ' Each entry must split into exactly two non-blank
                                                        ' parts, quantity first and document code second;
                                                        ' e.g. "5:ABC123" gives quantity "5" padded to 10
                                                        ' and code "ABC123" padded to 13.
                                                        Dim ImpCQnSplit As String() = ImpCQn(i).Split(":"c)
                                                        Dim strLnCodta As String = String.Empty
                                                        Dim strLnQta As String = String.Empty
                                                        If ImpCQnSplit.Length <> 2 Then
                                                            MessageBox.Show("Erro ao ler obter informação de linha de documento (Quantidades / Linha) #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                            Exit Sub
                                                        Else
                                                            If ImpCQnSplit(0).Trim.Length = 0 Or ImpCQnSplit(1).Trim.Length = 0 Then
                                                                MessageBox.Show("Erro ao ler obter informação de linha de documento (Quantidades / Linha) #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                                Exit Sub
                                                            End If
                                                            strLnCodta = ImpCQnSplit(1).Trim.PadRight(13, " "c).Substring(0, 13)
                                                            strLnQta = ImpCQnSplit(0).Trim.PadRight(10, " "c).Substring(0, 10)
                                                        End If
                                                        ' Child row layout: 10 spaces, code in 13, " # ",
                                                        ' line number right-aligned in 3 or "???", 16
                                                        ' spaces, " <- ", quantity right-aligned in 10.
                                                        strTitulo = StrDup(10, " ") + strLnCodta + " # " + If(Not IsNothing(V.Linha), V.Linha.ToString.PadLeft(3, " "c), "???") + StrDup(16, " ") + " <- " + If(IsNothing(strLnQta), "??????????", strLnQta.Trim.PadLeft(10, " "c).Substring(0, 10))
                                                        Dim lvD = New WinControls.ListView.TreeListNode(strTitulo)
                                                        ' The consuming document is looked up by its code,
                                                        ' with the same count rules as the line lookup
                                                        ' above.
                                                        Dim myDoc As New Model.DocumentoCbTable(_modelContext, , strLnCodta)
                                                        myDoc.Init()
                                                        Dim idDoc = myDoc.IsInDatabase
                                                        If idDoc = -1 Or idDoc > 1 Then
                                                            MessageBox.Show("Erro ao verificar existencia de documento #3 (" + strLnCodta + ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                            Exit Sub
                                                        End If
                                                        If idDoc = 1 Then
                                                            If Not myDoc.Refresh Then
                                                                MessageBox.Show("Erro ao ler documento #3!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                                Exit Sub
                                                            End If
                                                        End If
                                                        ' A consumer whose document is missing or has
                                                        ' InvoiceStatus "A" counts as quantity 0 and is
                                                        ' marked "(x)", so it adds nothing to the sum behind
                                                        ' the percentage.
                                                        If idDoc = 0 Or myDoc.InvoiceStatus = "A" Or strLnQta = "??????????" Then
                                                            lvD.SubItems.Add(0)
                                                            lvD.Text = lvD.Text + "   (x)"
                                                            lvD.ForeColor = Color.Gray
                                                        Else
                                                            ' This sub-item is what the percentage loop adds up
                                                            ' for the parent line.
                                                            lvD.SubItems.Add(If(Not IsNumeric(strLnQta), 0, strLnQta))
                                                        End If
                                                        lvD.Font = New Font("Consolas", 8, FontStyle.Regular)
                                                        lvSd.Nodes.Add(lvD)

                                                        ' Same matrix as the parent line, except non-zero
                                                        ' status with another state uses Blue instead of
                                                        ' DarkBlue.
                                                        If intStatus = 0 Then
                                                            If strEstado = "E" Then
                                                                lvD.ForeColor = Color.OrangeRed
                                                            ElseIf strEstado = "A" Then
                                                                lvD.ForeColor = Color.DarkOrange
                                                            Else
                                                                lvD.ForeColor = Color.Gray
                                                            End If
                                                        Else
                                                            If strEstado = "E" Then
                                                                lvD.ForeColor = Color.Red
                                                            ElseIf strEstado = "A" Then
                                                                lvD.ForeColor = Color.PaleVioletRed
                                                            Else
                                                                lvD.ForeColor = Color.Blue
                                                            End If
                                                        End If

                                                        ' Applied again after the matrix because the matrix
                                                        ' has just replaced the Gray set above; this keeps
                                                        ' discarded consumers LightGray.
                                                        If idDoc = 0 Or myDoc.InvoiceStatus = "A" Or strLnQta = "??????????" Then
                                                            lvD.ForeColor = Color.LightGray
                                                        End If


                                                    Next


                                                End If

                                                Exit For

                                            End If


                                        Next

                                    End If
                                End If
                            End If


                        Next
                    End If
                Next
            End If

            ' Group icon depends only on the type EntityId, through fixed sets of ids; any id not
            ' listed gets image 7.
            TlvTracking.Nodes.Add(tlTp)
            If {12}.Contains(tdCabecalho.EntityId) Then
                tlTp.ImageIndex = 0
                tlTp.SelectedImageIndex = 0
            ElseIf {3, 4, 5, 6, 23}.Contains(tdCabecalho.EntityId) Then
                tlTp.ImageIndex = 1
                tlTp.SelectedImageIndex = 1
            ElseIf {7, 8, 9}.Contains(tdCabecalho.EntityId) Then
                tlTp.ImageIndex = 3
                tlTp.SelectedImageIndex = 3
            ElseIf {1, 14}.Contains(tdCabecalho.EntityId) Then
                tlTp.ImageIndex = 2
                tlTp.SelectedImageIndex = 2
            ElseIf {10, 17}.Contains(tdCabecalho.EntityId) Then
                tlTp.ImageIndex = 4
                tlTp.SelectedImageIndex = 4
            ElseIf {11, 18}.Contains(tdCabecalho.EntityId) Then
                tlTp.ImageIndex = 5
                tlTp.SelectedImageIndex = 5
            ElseIf {13, 24}.Contains(tdCabecalho.EntityId) Then
                tlTp.ImageIndex = 6
                tlTp.SelectedImageIndex = 6
            Else
                tlTp.ImageIndex = 7
                tlTp.SelectedImageIndex = 7
            End If

            ' Everything is collapsed first, and only the branch holding the Cyan-highlighted
            ' traced document is expanded again.
            tlTp.CollapseAll()
            ' Document icons follow the node colour (OrangeRed 10, DarkOrange 9, Gray 8, Red 13,
            ' PaleVioletRed 12, DarkBlue 11); the Orange used in the "---" branch matches none, so
            ' that node gets no image here.
            For Each SubNd As WinControls.ListView.TreeListNode In tlTp.Nodes
                If SubNd.ForeColor = Color.OrangeRed Then
                    SubNd.ImageIndex = 10
                    SubNd.SelectedImageIndex = 10
                ElseIf SubNd.ForeColor = Color.DarkOrange Then
                    SubNd.ImageIndex = 9
                    SubNd.SelectedImageIndex = 9
                ElseIf SubNd.ForeColor = Color.Gray Then
                    SubNd.ImageIndex = 8
                    SubNd.SelectedImageIndex = 8
                ElseIf SubNd.ForeColor = Color.Red Then
                    SubNd.ImageIndex = 13
                    SubNd.SelectedImageIndex = 13
                ElseIf SubNd.ForeColor = Color.PaleVioletRed Then
                    SubNd.ImageIndex = 12
                    SubNd.SelectedImageIndex = 12
                ElseIf SubNd.ForeColor = Color.DarkBlue Then
                    SubNd.ImageIndex = 11
                    SubNd.SelectedImageIndex = 11
                End If


                If SubNd.BackColor = Color.Cyan Then
                    tlTp.Expand()
                    SubNd.Expand()
                Else
                    SubNd.Collapse()
                End If

                ' Each line starts with image 15 and keeps it when nothing was consumed (nDoc is
                ' 0); otherwise partial gets 14, exact 16 and over-consumed 17.
                For Each SubNd2 As WinControls.ListView.TreeListNode In SubNd.Nodes
                    SubNd2.ImageIndex = 15
                    SubNd2.SelectedImageIndex = 15
                    Dim nDoc As Decimal = 0
                    For Each SubNd3 As WinControls.ListView.TreeListNode In SubNd2.Nodes
                        ' Sums the quantity sub-items of the consumer rows; non-numeric text
                        ' counts as 0.
                        nDoc = nDoc + If(Not IsNumeric(SubNd3.SubItems(0).Text), 0, CDec(SubNd3.SubItems(0).Text))
                    Next
                    If nDoc > 0 And nDoc < CDec(SubNd2.SubItems(0).Text) Then
                        SubNd2.ImageIndex = 14
                        SubNd2.SelectedImageIndex = 14
                    ElseIf nDoc > 0 And nDoc = CDec(SubNd2.SubItems(0).Text) Then
                        SubNd2.ImageIndex = 16
                        SubNd2.SelectedImageIndex = 16
                    ElseIf nDoc > 0 And nDoc > CDec(SubNd2.SubItems(0).Text) Then
                        SubNd2.ImageIndex = 17
                        SubNd2.SelectedImageIndex = 17
                    End If
                    Dim porc As Decimal = 0
                    If CDec(SubNd2.SubItems(0).Text) <> 0 Then
                        porc = (nDoc * 100) / CDec(SubNd2.SubItems(0).Text)
                    End If
                    ' Math.Round with no mode rounds halves to the even neighbour, so 62.5 shows
                    ' as 62.
                    porc = Math.Round(porc, 0)
                    SubNd2.Text = SubNd2.Text + "                    ...( " + porc.ToString + "% )"

                    ' Repeated for each line so that the traced document's lines open while all
                    ' other branches stay closed.
                    If SubNd.BackColor = Color.Cyan Then
                        tlTp.Expand()
                        SubNd.Expand()
                        SubNd2.Expand()
                    Else
                        SubNd.Collapse()
                        SubNd2.Collapse()
                    End If
                Next
            Next

        Next

        ' Appends 100 blank top-level rows after all the groups.
        For i As Integer = 1 To 100
            Dim adx As WinControls.ListView.TreeListNode = New WinControls.ListView.TreeListNode(String.Empty)
            TlvTracking.Nodes.Add(adx)
        Next

        Finally
            ' Runs on normal completion and on every Exit Sub inside the Try, so the view is never
            ' left suspended from there.
            TlvTracking.ResumeLayout()
            TlvTracking.EndUpdate()
        End Try
        ' Skipped when the Try block exits early, because the Exit Sub leaves the method once
        ' Finally has run.
        TlvTracking.Scrollable = True
    End Sub

    ''' <summary>
    ''' Releases the context opened in Shown.
    ''' </summary>
    Private Sub FrmTraceDocumentosV2_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        _modelContext.Close()
    End Sub
End Class
