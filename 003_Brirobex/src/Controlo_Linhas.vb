' Shows, for the documents issued in a chosen date range, which of their lines already carry a
' CodFT value, as a colour-coded tree. Button1_Click picks one of four fill methods from the
' checked radio button. Each fill clears the tree and calls Remove_Tree_Styles, then builds six
' named styles and loads header rows from DOCUMENTO_CB and their lines from DOCUMENTO_LN, joined
' by a DataRelation. Each header becomes a top node and each line a child node, green when a CodFT
' is found and red when not; the header is bold green, yellow or red when all, some or none of its
' lines are green. Only the view for Tipo_Doc 3, 5 and 6 calls Get_FT_From_GT, Get_FT_From_GRM and
' Get_FT_From_GTO, which read CODFT from a matching line of a Tipo_Doc 8, 7 or 9 document; the
' other three views read each line's own CodFT.
Imports System.Data.SqlClient
Imports BrirobexComponents

''' <summary>
''' Keeps no fields of its own: each fill reads the two date pickers' text and rebuilds AdvTree1's
''' nodes and styles from nothing, so running a view again, or switching views, does not pile up
''' nodes or styles.
''' </summary>
Public Class Controlo_Linhas

    ''' <summary>
    ''' Lists headers of Tipo_Doc 3, 5 and 6. Each line shows CodGT, CodGTO and CodGRM, then a CodFT
    ''' taken either from the line itself or from a related line found by one of the three
    ''' Get_FT_From_* lookups.
    ''' </summary>
    Private Sub Fill_Tree_Ordens_Producao()

        ' The wait cursor is put back only at the very end, after the Catch, so it is restored
        ' whether the load succeeds or the error message is shown.
        Me.Cursor = Cursors.WaitCursor
        AdvTree1.Nodes.Clear()
        ' Lets pending paint messages run so the emptied tree and the wait cursor appear before
        ' the database calls block the UI thread.
        Application.DoEvents()
        ' Nodes are cleared before the old styles are removed, so no node still refers to a style
        ' whose font Remove_Tree_Styles disposes.
        Remove_Tree_Styles()


        '==================
        'Tabela em arvore
        '==================

        AdvTree1.MultiSelect = False
        AdvTree1.DragDropEnabled = False
        ' Six fresh styles are built on every fill. Remove_Tree_Styles finds them by their Name
        ' values, so a style renamed here must also be renamed in that list, or old styles and
        ' their fonts stay in AdvTree1.Styles.
        Dim BoldRedStyle As New DevComponents.DotNetBar.ElementStyle
        BoldRedStyle.TextColor = Color.Red
        BoldRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldRedStyle.Name = "BoldRedStyle"
        AdvTree1.Styles.Add(BoldRedStyle)

        Dim NormalRedStyle As New DevComponents.DotNetBar.ElementStyle
        NormalRedStyle.TextColor = Color.Red
        NormalRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalRedStyle.Name = "NormalRedStyle"
        AdvTree1.Styles.Add(NormalRedStyle)

        Dim BlackStyle As New DevComponents.DotNetBar.ElementStyle
        BlackStyle.TextColor = Color.Black
        BlackStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        ' Named Normal rather than BlackStyle; Remove_Tree_Styles matches this exact name.
        BlackStyle.Name = "Normal"
        AdvTree1.Styles.Add(BlackStyle)

        Dim BoldGreenStyle As New DevComponents.DotNetBar.ElementStyle
        ' Normal green marks a line that has a CodFT and bold green a header whose lines all have
        ' one. Red marks the opposite, and bold yellow marks a header with only some.
        BoldGreenStyle.TextColor = Color.LightGreen
        BoldGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldGreenStyle.Name = "BoldGreenStyle"
        AdvTree1.Styles.Add(BoldGreenStyle)

        Dim NormalGreenStyle As New DevComponents.DotNetBar.ElementStyle
        NormalGreenStyle.TextColor = Color.LightGreen
        NormalGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalGreenStyle.Name = "NormalGreenStyle"
        AdvTree1.Styles.Add(NormalGreenStyle)

        Dim BoldYellowStyle As New DevComponents.DotNetBar.ElementStyle
        BoldYellowStyle.TextColor = Color.Yellow
        BoldYellowStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldYellowStyle.Name = "BoldYellowStyle"
        AdvTree1.Styles.Add(BoldYellowStyle)

        Try


            ' The adapters open and close this connection themselves inside Fill, so no explicit
            ' Open or Close is needed here.
            Dim Connection_String As String = My.Settings.BrirobexConnectionString

            Dim SqlConnection1 = New SqlClient.SqlConnection(Connection_String)
            ' Headers of Tipo_Doc 3, 5 or 6, sorted by type and then by intnumero, which sets the
            ' order of the top nodes. The upper bound is the day after @DataFim at midnight and
            ' BETWEEN is inclusive: with end day D the bound is D+1 00:00, so a document issued at
            ' D 23:59 is still listed.
            Dim SqlDataAdapterParent As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_CB where Tipo_Doc in (3,5,6) and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105))  order by tipo_doc, intnumero", SqlConnection1)
            ' The picker's Text is sent as a string and converted with CONVERT style 105, which
            ' reads dd-mm-yyyy. The pickers must therefore show day-month-year, or the server
            ' misreads or rejects the dates and the Catch below reports the error.
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            ' Lines are chosen with the same header filter and parameters, so every loaded line's
            ' Codigo has its header among the parent rows; this is what lets the relation below be
            ' created.
            Dim SqlDataAdapterChild As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_LN where Codigo in (SELECT Codigo_auto FROM dbo.DOCUMENTO_CB where Tipo_Doc in (3,5,6) and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105)))", SqlConnection1)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            Dim DataSet1 As New DataSet


            ' Both tables must be filled before the relation is added, because it is built on
            ' columns of both.
            SqlDataAdapterParent.Fill(DataSet1, "DOCUMENTO_CB")
            SqlDataAdapterChild.Fill(DataSet1, "DOCUMENTO_LN")

            Dim Relation1 As DataRelation
            ' Links each header's Codigo_Auto to its lines' Codigo, so GetChildRows below returns
            ' one header's lines without another query. Adding a relation this way also creates
            ' constraints, so duplicate Codigo_Auto values among the headers would throw into the
            ' Catch.
            Relation1 = DataSet1.Relations.Add("relWorks", _
                DataSet1.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), _
                DataSet1.Tables("DOCUMENTO_LN").Columns("Codigo"))

            AdvTree1.Nodes.Clear()
            ' BeginUpdate stops repainting while nodes are added. EndUpdate sits in the Finally,
            ' so the tree repaints again even when a row throws.
            AdvTree1.BeginUpdate()
            Try
            For Each Row1 As DataRow In DataSet1.Tables("DOCUMENTO_CB").Rows
                ' Top node text is the header Codigo, a tab, the first ten characters of
                ' DataEmissao as text, then the client name. ToString formats the date in the
                ' current culture, and the ten characters are the date part when that format
                ' starts with a ten-character date. A shorter string makes Substring throw into
                ' the Catch.
                Dim paperNode As New DevComponents.AdvTree.Node(Row1("Codigo").ToString & vbTab & "          " & _
                    Row1("DataEmissao").ToString.Substring(0, 10) & "          " & Row1("Nome_Cliente").ToString, BlackStyle)
                AdvTree1.Nodes.Add(paperNode)

                Dim I As Integer = 0
                Dim J As Integer = 0

                For Each Row2 As DataRow In Row1.GetChildRows(Relation1)

                    Dim paperSubNode As New DevComponents.AdvTree.Node(Row2("Descricao").ToString, BlackStyle)
                    Dim CodFT As String
                    Dim Flag As Boolean = False

                    I = I + 1

                    ' Three cells for CodGT, CodGTO and CodGRM. The branches below add exactly one
                    ' more: a resolved line adds it when resolved and adds none after, and an
                    ' unresolved line always gets it in the CodGTO step. NULL columns give an
                    ' empty string through ToString, so NULL and blank are treated alike.
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodGT").ToString))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodGTO").ToString))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodGRM").ToString))
                    ' Attempts in order: the CodGT lookup, or the line's own CodFT when CodGT is
                    ' empty; then the CodGRM lookup, or own CodFT when CodGRM is empty; then the
                    ' CodGTO lookup, or own CodFT. The first non-empty result sets Flag and skips
                    ' later steps. Example: a line with CodGT whose lookup finds nothing, no
                    ' CodGRM and its own CodFT is resolved at the second step.
                    If Row2("CodGT").ToString <> "" Then
                        ' Passes the line's own Codigo_Auto. A database error inside the lookup
                        ' shows its own message and returns an empty string, which leaves this
                        ' line unresolved instead of stopping the fill.
                        CodFT = Get_FT_From_GT(Row2("Codigo_Auto").ToString)

                        If CodFT <> "" Then
                            paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(CodFT))
                            paperSubNode.Style = NormalGreenStyle
                            J = J + 1
                            Flag = True
                        End If
                    ElseIf Row2("CodFT").ToString <> "" Then
                        ' Reached only when CodGT is empty, so such a line takes its own CodFT
                        ' directly.
                        paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodFT").ToString))
                        If Row2("CodFT").ToString <> "" Then
                            paperSubNode.Style = NormalGreenStyle
                            J = J + 1
                            Flag = True
                        End If
                    End If

                    ' Tried only if the CodGT step found nothing; this lookup searches lines of
                    ' Tipo_Doc 7 documents.
                    If Row2("CodGRM").ToString <> "" Then
                        If Flag = False Then
                            CodFT = Get_FT_From_GRM(Row2("Codigo_Auto").ToString)

                            If CodFT <> "" Then
                                paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(CodFT))
                                paperSubNode.Style = NormalGreenStyle
                                J = J + 1
                                Flag = True
                            End If
                        End If
                    Else
                        ' With no CodGRM, the line's own CodFT is used. The line can still be
                        ' unresolved here only when CodGT was set but its lookup returned nothing.
                        If Flag = False Then
                            If Row2("CodFT").ToString <> "" Then
                                paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodFT").ToString))
                                paperSubNode.Style = NormalGreenStyle
                                J = J + 1
                                Flag = True
                            End If
                        End If
                    End If
                    ' Last step. Unlike the earlier steps, it adds the cell even when the lookup
                    ' result is empty, so an unresolved line still ends with a fourth cell.
                    If Row2("CodGTO").ToString <> "" Then
                        If Flag = False Then
                            CodFT = Get_FT_From_GTO(Row2("Codigo_Auto").ToString)
                            paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(CodFT))

                            If CodFT <> "" Then
                                paperSubNode.Style = NormalGreenStyle
                                J = J + 1
                                Flag = True
                            End If
                        End If
                    Else
                        If Flag = False Then
                            ' Adds the line's own CodFT even when it is empty, again keeping the
                            ' fourth cell.
                            paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodFT").ToString))
                            If Row2("CodFT").ToString <> "" Then
                                paperSubNode.Style = NormalGreenStyle
                                J = J + 1
                                Flag = True
                            End If
                        End If
                    End If
                    paperNode.Nodes.Add(paperSubNode)
                    ' A line that no step resolved is shown in red.
                    If Flag = False Then
                        paperSubNode.Style = NormalRedStyle
                    End If
                    ' Product type picks the node image; any other TpProd value leaves the node
                    ' without one.
                    Select Case Row2("TpProd").ToString
                        Case "VS"
                            paperSubNode.Image = My.Resources.VSimples1
                        Case "VD"
                            paperSubNode.Image = My.Resources.VDuplo1
                        Case "VT"
                            paperSubNode.Image = My.Resources.VTriplo1
                        Case "PC"
                            paperSubNode.Image = My.Resources.exec1
                    End Select
                Next
                ' Header colour from the counts: 3 lines with 3 resolved is bold green, with 0
                ' resolved bold red, with 1 resolved bold yellow. A header with no lines has I = J
                ' = 0, passes the first test and shows green.
                If I = J Then
                    paperNode.Style = BoldGreenStyle
                ElseIf J = 0 Then
                    paperNode.Style = BoldRedStyle
                Else
                    paperNode.Style = BoldYellowStyle
                End If
            Next
            Finally
                AdvTree1.EndUpdate()
            End Try
        Catch ex As Exception
            ' Any failure while loading or building, including a failed date conversion or
            ' relation, ends the fill here. Nodes added before the failure stay in the tree.
            MessageBox.Show("Erro ao preencher tabela de documentos!" + vbLf + vbCr + ex.Message.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Lists headers of Tipo_Doc 8, the type Get_FT_From_GT searches. Loading, styles and colouring
    ''' are the same as in the Tipo_Doc 3, 5, 6 view, but each line is judged only by its own CodFT,
    ''' with no lookups.
    ''' </summary>
    Private Sub Fill_Tree_Guias_Transporte()

        Me.Cursor = Cursors.WaitCursor
        AdvTree1.Nodes.Clear()
        Application.DoEvents()
        Remove_Tree_Styles()


        '==================
        'Tabela em arvore
        '==================

        AdvTree1.MultiSelect = False
        AdvTree1.DragDropEnabled = False
        Dim BoldRedStyle As New DevComponents.DotNetBar.ElementStyle
        BoldRedStyle.TextColor = Color.Red
        BoldRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldRedStyle.Name = "BoldRedStyle"
        AdvTree1.Styles.Add(BoldRedStyle)

        Dim NormalRedStyle As New DevComponents.DotNetBar.ElementStyle
        NormalRedStyle.TextColor = Color.Red
        NormalRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalRedStyle.Name = "NormalRedStyle"
        AdvTree1.Styles.Add(NormalRedStyle)

        Dim BlackStyle As New DevComponents.DotNetBar.ElementStyle
        BlackStyle.TextColor = Color.Black
        BlackStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        BlackStyle.Name = "Normal"
        AdvTree1.Styles.Add(BlackStyle)

        Dim BoldGreenStyle As New DevComponents.DotNetBar.ElementStyle
        BoldGreenStyle.TextColor = Color.LightGreen
        BoldGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldGreenStyle.Name = "BoldGreenStyle"
        AdvTree1.Styles.Add(BoldGreenStyle)

        Dim NormalGreenStyle As New DevComponents.DotNetBar.ElementStyle
        NormalGreenStyle.TextColor = Color.LightGreen
        NormalGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalGreenStyle.Name = "NormalGreenStyle"
        AdvTree1.Styles.Add(NormalGreenStyle)

        Dim BoldYellowStyle As New DevComponents.DotNetBar.ElementStyle
        BoldYellowStyle.TextColor = Color.Yellow
        BoldYellowStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldYellowStyle.Name = "BoldYellowStyle"
        AdvTree1.Styles.Add(BoldYellowStyle)

        Try

            Dim Connection_String As String = My.Settings.BrirobexConnectionString

            Dim SqlConnection1 = New SqlClient.SqlConnection(Connection_String)
            ' Same date window as the production-order query, but with a single Tipo_Doc and
            ' sorted only by intnumero.
            Dim SqlDataAdapterParent As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_CB where Tipo_Doc = 8 and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105))  order by intnumero", SqlConnection1)
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            ' Same filter as the header query, so every line has its header when the relation is
            ' added.
            Dim SqlDataAdapterChild As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_LN where Codigo in (SELECT Codigo_auto FROM dbo.DOCUMENTO_CB where Tipo_Doc = 8 and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105)))", SqlConnection1)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            Dim DataSet1 As New DataSet


            SqlDataAdapterParent.Fill(DataSet1, "DOCUMENTO_CB")
            SqlDataAdapterChild.Fill(DataSet1, "DOCUMENTO_LN")

            Dim Relation1 As DataRelation
            Relation1 = DataSet1.Relations.Add("relWorks", _
                DataSet1.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), _
                DataSet1.Tables("DOCUMENTO_LN").Columns("Codigo"))

            AdvTree1.Nodes.Clear()
            AdvTree1.BeginUpdate()
            Try
            For Each Row1 As DataRow In DataSet1.Tables("DOCUMENTO_CB").Rows
                Dim paperNode As New DevComponents.AdvTree.Node(Row1("Codigo").ToString & vbTab & "          " & _
                    Row1("DataEmissao").ToString.Substring(0, 10) & "          " & Row1("Nome_Cliente").ToString, BlackStyle)
                AdvTree1.Nodes.Add(paperNode)

                Dim I As Integer = 0
                Dim J As Integer = 0

                For Each Row2 As DataRow In Row1.GetChildRows(Relation1)

                    Dim paperSubNode As New DevComponents.AdvTree.Node(Row2("Descricao").ToString, BlackStyle)
                    Dim Flag As Boolean = False

                    I = I + 1

                    ' Three blank cells stand where the Tipo_Doc 3, 5, 6 view shows CodGT, CodGTO
                    ' and CodGRM, so CodFT lands in the same fourth column in every view.
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    ' Only the line's own CodFT is checked. When it is empty no fourth cell is
                    ' added and the line stays red.
                    If Row2("CodFT").ToString <> "" Then
                        paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodFT").ToString))
                        If Row2("CodFT").ToString <> "" Then
                            paperSubNode.Style = NormalGreenStyle
                            J = J + 1
                            Flag = True
                        End If
                    End If
                    paperNode.Nodes.Add(paperSubNode)
                    If Flag = False Then
                        paperSubNode.Style = NormalRedStyle
                    End If
                    Select Case Row2("TpProd").ToString
                        Case "VS"
                            paperSubNode.Image = My.Resources.VSimples1
                        Case "VD"
                            paperSubNode.Image = My.Resources.VDuplo1
                        Case "VT"
                            paperSubNode.Image = My.Resources.VTriplo1
                        Case "PC"
                            paperSubNode.Image = My.Resources.exec1
                    End Select
                Next
                ' Same all/some/none rule, with J counting the lines whose own CodFT is filled.
                If I = J Then
                    paperNode.Style = BoldGreenStyle
                ElseIf J = 0 Then
                    paperNode.Style = BoldRedStyle
                Else
                    paperNode.Style = BoldYellowStyle
                End If
            Next
            Finally
                AdvTree1.EndUpdate()
            End Try
        Catch ex As Exception
            MessageBox.Show("Erro ao preencher tabela de documentos!" + vbLf + vbCr + ex.Message.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Lists headers of Tipo_Doc 9, the type Get_FT_From_GTO searches; otherwise built exactly like
    ''' the Tipo_Doc 8 view.
    ''' </summary>
    Private Sub Fill_Tree_Guias_Transporte_Obra()

        Me.Cursor = Cursors.WaitCursor
        AdvTree1.Nodes.Clear()
        Application.DoEvents()
        Remove_Tree_Styles()


        '==================
        'Tabela em arvore
        '==================

        AdvTree1.MultiSelect = False
        AdvTree1.DragDropEnabled = False
        Dim BoldRedStyle As New DevComponents.DotNetBar.ElementStyle
        BoldRedStyle.TextColor = Color.Red
        BoldRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldRedStyle.Name = "BoldRedStyle"
        AdvTree1.Styles.Add(BoldRedStyle)

        Dim NormalRedStyle As New DevComponents.DotNetBar.ElementStyle
        NormalRedStyle.TextColor = Color.Red
        NormalRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalRedStyle.Name = "NormalRedStyle"
        AdvTree1.Styles.Add(NormalRedStyle)

        Dim BlackStyle As New DevComponents.DotNetBar.ElementStyle
        BlackStyle.TextColor = Color.Black
        BlackStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        BlackStyle.Name = "Normal"
        AdvTree1.Styles.Add(BlackStyle)

        Dim BoldGreenStyle As New DevComponents.DotNetBar.ElementStyle
        BoldGreenStyle.TextColor = Color.LightGreen
        BoldGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldGreenStyle.Name = "BoldGreenStyle"
        AdvTree1.Styles.Add(BoldGreenStyle)

        Dim NormalGreenStyle As New DevComponents.DotNetBar.ElementStyle
        NormalGreenStyle.TextColor = Color.LightGreen
        NormalGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalGreenStyle.Name = "NormalGreenStyle"
        AdvTree1.Styles.Add(NormalGreenStyle)

        Dim BoldYellowStyle As New DevComponents.DotNetBar.ElementStyle
        BoldYellowStyle.TextColor = Color.Yellow
        BoldYellowStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldYellowStyle.Name = "BoldYellowStyle"
        AdvTree1.Styles.Add(BoldYellowStyle)

        Try

            Dim Connection_String As String = My.Settings.BrirobexConnectionString

            Dim SqlConnection1 = New SqlClient.SqlConnection(Connection_String)
            ' The type filter here and in the line query is the only difference from the Tipo_Doc
            ' 8 view.
            Dim SqlDataAdapterParent As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_CB where Tipo_Doc = 9 and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105))  order by intnumero", SqlConnection1)
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            Dim SqlDataAdapterChild As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_LN where Codigo in (SELECT Codigo_auto FROM dbo.DOCUMENTO_CB where Tipo_Doc = 9 and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105)))", SqlConnection1)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            Dim DataSet1 As New DataSet


            SqlDataAdapterParent.Fill(DataSet1, "DOCUMENTO_CB")
            SqlDataAdapterChild.Fill(DataSet1, "DOCUMENTO_LN")

            Dim Relation1 As DataRelation
            Relation1 = DataSet1.Relations.Add("relWorks", _
                DataSet1.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), _
                DataSet1.Tables("DOCUMENTO_LN").Columns("Codigo"))

            AdvTree1.Nodes.Clear()
            AdvTree1.BeginUpdate()
            Try
            For Each Row1 As DataRow In DataSet1.Tables("DOCUMENTO_CB").Rows
                Dim paperNode As New DevComponents.AdvTree.Node(Row1("Codigo").ToString & vbTab & "          " & _
                    Row1("DataEmissao").ToString.Substring(0, 10) & "          " & Row1("Nome_Cliente").ToString, BlackStyle)
                AdvTree1.Nodes.Add(paperNode)

                Dim I As Integer = 0
                Dim J As Integer = 0

                For Each Row2 As DataRow In Row1.GetChildRows(Relation1)

                    Dim paperSubNode As New DevComponents.AdvTree.Node(Row2("Descricao").ToString, BlackStyle)
                    Dim Flag As Boolean = False

                    I = I + 1

                    ' Blank cells keep CodFT in the fourth column, as in the other views.
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    ' No lookup here: a line counts as resolved only by its own CodFT.
                    If Row2("CodFT").ToString <> "" Then
                        paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodFT").ToString))
                        If Row2("CodFT").ToString <> "" Then
                            paperSubNode.Style = NormalGreenStyle
                            J = J + 1
                            Flag = True
                        End If
                    End If
                    paperNode.Nodes.Add(paperSubNode)
                    If Flag = False Then
                        paperSubNode.Style = NormalRedStyle
                    End If
                    Select Case Row2("TpProd").ToString
                        Case "VS"
                            paperSubNode.Image = My.Resources.VSimples1
                        Case "VD"
                            paperSubNode.Image = My.Resources.VDuplo1
                        Case "VT"
                            paperSubNode.Image = My.Resources.VTriplo1
                        Case "PC"
                            paperSubNode.Image = My.Resources.exec1
                    End Select
                Next
                If I = J Then
                    paperNode.Style = BoldGreenStyle
                ElseIf J = 0 Then
                    paperNode.Style = BoldRedStyle
                Else
                    paperNode.Style = BoldYellowStyle
                End If
            Next
            Finally
                AdvTree1.EndUpdate()
            End Try
        Catch ex As Exception
            MessageBox.Show("Erro ao preencher tabela de documentos!" + vbLf + vbCr + ex.Message.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Lists headers of Tipo_Doc 7, the type Get_FT_From_GRM searches; otherwise identical to the
    ''' Tipo_Doc 8 and 9 views.
    ''' </summary>
    Private Sub Fill_Tree_Guias_Remessa()

        Me.Cursor = Cursors.WaitCursor
        AdvTree1.Nodes.Clear()
        Application.DoEvents()
        Remove_Tree_Styles()


        '==================
        'Tabela em arvore
        '==================

        AdvTree1.MultiSelect = False
        AdvTree1.DragDropEnabled = False
        Dim BoldRedStyle As New DevComponents.DotNetBar.ElementStyle
        BoldRedStyle.TextColor = Color.Red
        BoldRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldRedStyle.Name = "BoldRedStyle"
        AdvTree1.Styles.Add(BoldRedStyle)

        Dim NormalRedStyle As New DevComponents.DotNetBar.ElementStyle
        NormalRedStyle.TextColor = Color.Red
        NormalRedStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalRedStyle.Name = "NormalRedStyle"
        AdvTree1.Styles.Add(NormalRedStyle)

        Dim BlackStyle As New DevComponents.DotNetBar.ElementStyle
        BlackStyle.TextColor = Color.Black
        BlackStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        BlackStyle.Name = "Normal"
        AdvTree1.Styles.Add(BlackStyle)

        Dim BoldGreenStyle As New DevComponents.DotNetBar.ElementStyle
        BoldGreenStyle.TextColor = Color.LightGreen
        BoldGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldGreenStyle.Name = "BoldGreenStyle"
        AdvTree1.Styles.Add(BoldGreenStyle)

        Dim NormalGreenStyle As New DevComponents.DotNetBar.ElementStyle
        NormalGreenStyle.TextColor = Color.LightGreen
        NormalGreenStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5)
        NormalGreenStyle.Name = "NormalGreenStyle"
        AdvTree1.Styles.Add(NormalGreenStyle)

        Dim BoldYellowStyle As New DevComponents.DotNetBar.ElementStyle
        BoldYellowStyle.TextColor = Color.Yellow
        BoldYellowStyle.Font = New Font(AdvTree1.Font.FontFamily, 9.5, FontStyle.Bold)
        BoldYellowStyle.Name = "BoldYellowStyle"
        AdvTree1.Styles.Add(BoldYellowStyle)

        Try

            Dim Connection_String As String = My.Settings.BrirobexConnectionString

            Dim SqlConnection1 = New SqlClient.SqlConnection(Connection_String)
            ' The filter Tipo_Doc = 7, repeated in the line query, is the only difference from the
            ' other single-type views.
            Dim SqlDataAdapterParent As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_CB where Tipo_Doc = 7 and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105))  order by intnumero", SqlConnection1)
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterParent.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            Dim SqlDataAdapterChild As New SqlClient.SqlDataAdapter _
                ("SELECT * FROM dbo.DOCUMENTO_LN where Codigo in (SELECT Codigo_auto FROM dbo.DOCUMENTO_CB where Tipo_Doc = 7 and DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DataInicio, 105) AND DATEADD(DAY, 1, CONVERT(SMALLDATETIME, @DataFim, 105)))", SqlConnection1)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
            SqlDataAdapterChild.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
            Dim DataSet1 As New DataSet


            SqlDataAdapterParent.Fill(DataSet1, "DOCUMENTO_CB")
            SqlDataAdapterChild.Fill(DataSet1, "DOCUMENTO_LN")

            Dim Relation1 As DataRelation
            Relation1 = DataSet1.Relations.Add("relWorks", _
                DataSet1.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), _
                DataSet1.Tables("DOCUMENTO_LN").Columns("Codigo"))

            AdvTree1.Nodes.Clear()
            AdvTree1.BeginUpdate()
            Try
            For Each Row1 As DataRow In DataSet1.Tables("DOCUMENTO_CB").Rows
                Dim paperNode As New DevComponents.AdvTree.Node(Row1("Codigo").ToString & vbTab & "          " & _
                    Row1("DataEmissao").ToString.Substring(0, 10) & "          " & Row1("Nome_Cliente").ToString, BlackStyle)
                AdvTree1.Nodes.Add(paperNode)

                Dim I As Integer = 0
                Dim J As Integer = 0

                For Each Row2 As DataRow In Row1.GetChildRows(Relation1)

                    Dim paperSubNode As New DevComponents.AdvTree.Node(Row2("Descricao").ToString, BlackStyle)
                    Dim Flag As Boolean = False

                    I = I + 1

                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(" "))
                    ' Own CodFT only, as in the other single-type views.
                    If Row2("CodFT").ToString <> "" Then
                        paperSubNode.Cells.Add(New DevComponents.AdvTree.Cell(Row2("CodFT").ToString))
                        If Row2("CodFT").ToString <> "" Then
                            paperSubNode.Style = NormalGreenStyle
                            J = J + 1
                            Flag = True
                        End If
                    End If
                    paperNode.Nodes.Add(paperSubNode)
                    If Flag = False Then
                        paperSubNode.Style = NormalRedStyle
                    End If
                    Select Case Row2("TpProd").ToString
                        Case "VS"
                            paperSubNode.Image = My.Resources.VSimples1
                        Case "VD"
                            paperSubNode.Image = My.Resources.VDuplo1
                        Case "VT"
                            paperSubNode.Image = My.Resources.VTriplo1
                        Case "PC"
                            paperSubNode.Image = My.Resources.exec1
                    End Select
                Next
                If I = J Then
                    paperNode.Style = BoldGreenStyle
                ElseIf J = 0 Then
                    paperNode.Style = BoldRedStyle
                Else
                    paperNode.Style = BoldYellowStyle
                End If
            Next
            Finally
                AdvTree1.EndUpdate()
            End Try
        Catch ex As Exception
            MessageBox.Show("Erro ao preencher tabela de documentos!" + vbLf + vbCr + ex.Message.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' This removes the styles added by an earlier fill and disposes their fonts.
    ''' </summary>
    Private Sub Remove_Tree_Styles()
        ' Walks from the last index down, so removing an entry does not shift the entries still to
        ' be visited; a forward loop would skip the style after each one removed.
        For K As Integer = AdvTree1.Styles.Count - 1 To 0 Step -1
            Dim OldStyle As DevComponents.DotNetBar.ElementStyle = AdvTree1.Styles(K)
            Select Case OldStyle.Name
                ' Only the six names the fill methods create are removed; any other style in the
                ' collection is left in place.
                Case "BoldRedStyle", "NormalRedStyle", "Normal", "BoldGreenStyle", "NormalGreenStyle", "BoldYellowStyle"
                    AdvTree1.Styles.Remove(OldStyle)
                    ' The font is disposed once its style is out of the collection, because each
                    ' fill creates new Font objects for its new styles.
                    If OldStyle.Font IsNot Nothing Then OldStyle.Font.Dispose()
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Picks the view from the checked radio button, testing buttons 1 to 4 in order. With none
    ''' checked nothing is loaded and the tree keeps its current content.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If RadioButton1.Checked = True Then
            'Ordens de Produção
            Fill_Tree_Ordens_Producao()
        ElseIf RadioButton2.Checked = True Then
            'Guias de Transporte
            Fill_Tree_Guias_Transporte()
        ElseIf RadioButton3.Checked = True Then
            'Guias de Transporte Obra
            Fill_Tree_Guias_Transporte_Obra()
        ElseIf RadioButton4.Checked = True Then
            'Guias de Remessa
            Fill_Tree_Guias_Remessa()
        End If

    End Sub

    ''' <summary>
    ''' Returns CODFT from a line of a Tipo_Doc 8 document that has the same LARGURA, ALTURA,
    ''' TpProd, CODOP and CodGT as the line whose Codigo_Auto is CodLinha. It returns an empty
    ''' string on a database error.
    ''' </summary>
    Private Function Get_FT_From_GT(ByVal CodLinha As String)

        Dim SQLConnection1 As SqlConnection = Nothing
        Dim cmd As SqlCommand
        Dim Aux As String = ""
        Dim Connection_String As String = My.Settings.BrirobexConnectionString

        Try

            SQLConnection1 = New SqlConnection(Connection_String)
            cmd = New SqlCommand()
            With cmd
                .CommandType = Data.CommandType.Text
                ' Each subquery reads one field of the given line. If no line has that Codigo_Auto
                ' the subqueries yield NULL, no comparison holds and no row comes back.
                .CommandText = "select CODFT " & _
                " from DOCUMENTO_LN where LARGURA = " & _
                "(SELECT LARGURA FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND ALTURA = (SELECT ALTURA FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND TpProd  = (SELECT TpProd FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND CODOP  = (SELECT CODOP FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND CodGT   = (SELECT CodGT FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Tipo_Doc = 8) "
                ' One parameter serves all five subqueries, since a named parameter may appear
                ' several times in a SQL Server command.
                .Parameters.AddWithValue("@CodLinha", CodLinha)
                .Connection = SQLConnection1
            End With

            SQLConnection1.Open()

            ' ExecuteScalar returns the CODFT of the first row only; with several matching lines
            ' and no ORDER BY, the server decides which row is first. With no rows it returns
            ' Nothing, not DBNull.
            Dim Result As Object = cmd.ExecuteScalar
            ' DBNull, a match without CODFT, leaves Aux empty. Nothing passes this test and is
            ' stored, but VB string comparison treats Nothing as equal to an empty string, so the
            ' caller's <> "" test still sees no code.
            If Not IsDBNull(Result) Then Aux = Result

        Catch ex As Exception
            ' Shows one message box per failing line and does not rethrow, so the calling fill
            ' goes on with the next line.
            MessageBox.Show("Erro ao verificar código da factura na linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Aux = ""
        Finally

            ' Runs whether or not the query succeeded, so each lookup closes its connection before
            ' the next line opens another.
            SQLConnection1.Close()

        End Try

        Return Aux

    End Function
    ''' <summary>
    ''' Same lookup as Get_FT_From_GT, but matching on CodGRM and searching lines of Tipo_Doc 7
    ''' documents.
    ''' </summary>
    Private Function Get_FT_From_GRM(ByVal CodLinha As String)

        Dim SQLConnection1 As SqlConnection = Nothing
        Dim cmd As SqlCommand
        Dim Aux As String = ""
        Dim Connection_String As String = My.Settings.BrirobexConnectionString

        Try

            SQLConnection1 = New SqlConnection(Connection_String)
            cmd = New SqlCommand()
            With cmd
                .CommandType = Data.CommandType.Text
                ' Only the last column condition and the Tipo_Doc filter differ from the CodGT
                ' query.
                .CommandText = "select CODFT " & _
                " from DOCUMENTO_LN where LARGURA = " & _
                "(SELECT LARGURA FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND ALTURA = (SELECT ALTURA FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND TpProd  = (SELECT TpProd FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND CODOP  = (SELECT CODOP FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND CodGRM   = (SELECT CodGRM FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Tipo_Doc = 7) "
                .Parameters.AddWithValue("@CodLinha", CodLinha)
                .Connection = SQLConnection1
            End With

            SQLConnection1.Open()

            Dim Result As Object = cmd.ExecuteScalar
            ' Same Nothing and DBNull handling as the CodGT lookup: no match and a NULL CODFT both
            ' come out as no code for the caller.
            If Not IsDBNull(Result) Then Aux = Result

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar código da factura na linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Aux = ""
        Finally

            SQLConnection1.Close()

        End Try

        Return Aux

    End Function
    ''' <summary>
    ''' Same lookup again, matching on CodGTO and searching Tipo_Doc 9 documents. Its result, even
    ''' when empty, becomes the fourth cell of an otherwise unresolved line in the production-order
    ''' view.
    ''' </summary>
    Private Function Get_FT_From_GTO(ByVal CodLinha As String)

        Dim SQLConnection1 As SqlConnection = Nothing
        Dim cmd As SqlCommand
        Dim Aux As String = ""
        Dim Connection_String As String = My.Settings.BrirobexConnectionString

        Try

            SQLConnection1 = New SqlConnection(Connection_String)
            cmd = New SqlCommand()
            With cmd
                .CommandType = Data.CommandType.Text
                ' Conditions and the single-value result work as in Get_FT_From_GT.
                .CommandText = "select CODFT " & _
                " from DOCUMENTO_LN where LARGURA = " & _
                "(SELECT LARGURA FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND ALTURA = (SELECT ALTURA FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND TpProd  = (SELECT TpProd FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND CODOP  = (SELECT CODOP FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND CodGTO   = (SELECT CodGTO FROM DOCUMENTO_LN WHERE Codigo_Auto = @CodLinha)" & _
                " AND Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Tipo_Doc = 9) "
                .Parameters.AddWithValue("@CodLinha", CodLinha)
                .Connection = SQLConnection1
            End With

            SQLConnection1.Open()

            Dim Result As Object = cmd.ExecuteScalar
            If Not IsDBNull(Result) Then Aux = Result

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar código da factura na linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Resets Aux so a partly completed call never hands back a value; the caller then
            ' leaves the line red.
            Aux = ""
        Finally

            SQLConnection1.Close()

        End Try

        Return Aux

    End Function
End Class
