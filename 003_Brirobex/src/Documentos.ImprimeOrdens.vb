' Prints the production order for the document selected in the grid and, for document types 3, 4
' and 5, can follow it with separate double-glazing and tempering reports. Imprime_Ordens first
' prints the report already loaded in Report. It then marks the document as printed and fills the
' shared fields strSQL, strSQL_VD and strPerfil. Imprime_Duplo and Imprime_Tempera read those
' fields after loading their own .frx template into the same Report object, so the fields must be
' set before either is called.
Imports System.Data.SqlClient
Imports BrirobexComponents
Imports System.Drawing
Imports BrirobexDXFLib
Imports BrirobexDXF
Imports FastReport
Imports FastReport.Data
Imports FastReport.Utils
Imports System.IO


Partial Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Relatórios"

    ''' <summary>
    ''' Every path that returns gives 0. NCACode, when supplied, replaces the grid row's code for
    ''' marking the document as printed and for the section queries.
    ''' </summary>
    Private Function Imprime_Ordens(ByVal TPFactura As String, ByVal Logo As String, ByVal NCopies As Integer, ByVal TipoDoc As String, Optional ByVal NCACode As String = Nothing, Optional ByVal isColocacaoObraToPrint As Boolean = False, Optional ByVal isGuiaCorte As Boolean = False)

        ' This one flag gates both the double-glazing and the tempering sections below; when it is
        ' false, only the main print runs.
        Dim isVidroDuplo = CBool(Verifica_Impressao_Seccao())

        'Se EXISTE a página de colocação de obra
        If Report.Pages.Count > 1 AndAlso Report.Pages(1).Name = "PageColocacaoObra" Then
            'O ecrã mostra:
            Report.Pages.Item(0).Visible = True 'Página da produção (normal)
            Report.Pages.Item(1).Visible = False 'Página da colocação de obra
        End If

        'Se EXISTE a página de colocação de obra e deve mostrar esta página primeiro (para ser imprimida)
        If Report.Pages.Count > 1 AndAlso Report.Pages(1).Name = "PageColocacaoObra" And isColocacaoObraToPrint = True Then
            'O ecrã mostra:
            Report.Pages.Item(0).Visible = True 'Página da produção (normal)
            Report.Pages.Item(1).Visible = False 'Página da colocação de obra
        End If

        ' The first print lets the user choose the printer and prints NCopies copies.
        Report.PrintSettings.ShowDialog = True
        Report.PrintSettings.Copies = NCopies

        Report.Print()

        'Se a opção atual está a ser impimir a colocacao da obra
        If Report.Pages.Count > 1 AndAlso Report.Pages(1).Name = "PageColocacaoObra" And isColocacaoObraToPrint = True Then

            ' O ecrã mostra:
            Report.Pages.Item(0).Visible = False 'Página da produção (normal)
            Report.Pages.Item(1).Visible = True 'Página da colocação de obra

            ' The placement page goes out as a single copy without a dialog, whatever NCopies is.
            Report.PrintSettings.ShowDialog = False
            Report.PrintSettings.Copies = 1

            Report.Print()

        End If


        ' The code is taken from row Nrow of the grid, so Nrow must point at a valid row.
        Dim CodigoABuscar = DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString()
        If Not IsNothing(NCACode) Then
            CodigoABuscar = NCACode
        End If

        ' CLng throws if the auto-code text box is not numeric, and that happens after printing
        ' has already run.
        If isDocumentIssued(CLng(Codigo_AutoTextBox.Text)) Then
            MarcaImpresso(CodigoABuscar)
        End If

        ' Single quotes are doubled so the code can sit inside a quoted SQL literal, e.g. A'1
        ' becomes A''1.
        Dim CodigoSQL = CodigoABuscar.Replace("'", "''")

        ' Only document types "3", "4" and "5" get the extra section reports; any other type stops
        ' after the main print.
        Select Case TipoDoc
            Case Is = "3", "4", "5"

                If isVidroDuplo Then
                    ' The double-glazing report runs only if the PDUPLO setting is on, the call is
                    ' not for a cutting guide, and the document has at least one line with TPPROD
                    ' 'VD'.
                    If Verifica_Seccao_Duplo() = True And isGuiaCorte = False Then
                        If CInt(ContaLinhasDuplo()) > 0 Then
                            ' strSQL selects the header, strSQL_VD selects the 'VD' lines in LINHA
                            ' order, and strPerfil sums the profile quantities over all of the
                            ' document's lines.
                            strSQL = "SELECT * FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & CodigoSQL & "')"
                            strSQL_VD = "SELECT * FROM DOCUMENTO_LN WHERE CODIGO IN (SELECT CODIGO_AUTO FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & CodigoSQL & "')) AND TPPROD IN ('VD') ORDER BY LINHA"
                            strPerfil = "SELECT SUM(Quantidade) AS Quantidade FROM dbo.VW_Perfil_1 WHERE (CodLinhaDocumento IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_LN WHERE (Codigo = (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Codigo = '" & CodigoSQL & "')))))"
                            Imprime_Duplo(NCopies)
                        End If
                    End If
                End If


                ' This block is independent of the one above, so a document can produce both a
                ' double-glazing and a tempering report in a single call.
                If isVidroDuplo Then
                    If Verifica_Seccao_Tempera() = True And isGuiaCorte = False Then
                        If CInt(ContaLinhasTempera()) > 0 Then
                            strSQL = "SELECT * FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & CodigoSQL & "')"
                            ' Lines qualify if any of the three work tables links them to work
                            ' TEMPVS or TEMPVD. Repeats from UNION ALL do not duplicate lines,
                            ' because the result is used through IN.
                            strSQL_VD = "SELECT * FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM VW_CABEC_DOCS WHERE (Codigo LIKE '" & CodigoSQL & "'))) AND (Codigo_Auto IN (SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN WHERE (Codwork = 'TEMPVS') OR (Codwork = 'TEMPVD') UNION ALL SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 WHERE (Codwork = 'TEMPVS') OR (Codwork = 'TEMPVD') UNION ALL SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 WHERE (Codwork = 'TEMPVS') OR (Codwork = 'TEMPVD'))) ORDER BY LINHA"
                            strPerfil = "SELECT SUM(Quantidade) AS Quantidade FROM dbo.VW_Perfil_1 WHERE (CodLinhaDocumento IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_LN WHERE (Codigo = (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Codigo = '" & CodigoSQL & "')))))"
                            Imprime_Tempera(NCopies)
                        End If
                    End If
                End If

        End Select

        Return 0

    End Function

    ''' <summary>
    ''' Reads the PDUPLO configuration flag through the shared scalar helper, which gets False as
    ''' its last argument.
    ''' </summary>
    Private Function Verifica_Seccao_Duplo()
        Dim strScalar As String = "SELECT PDUPLO FROM CONFIGURACOES"
        Return Executa_Query_Retorna_Scalar_Boolean(strScalar, "", "Erro ao verificar impressão da secção de vidro duplo!", False)
    End Function

    ''' <summary>
    ''' Same pattern as Verifica_Seccao_Duplo, reading the PTEMPERA flag instead.
    ''' </summary>
    Private Function Verifica_Seccao_Tempera()
        Dim strScalar As String = "SELECT PTEMPERA FROM CONFIGURACOES"
        Return Executa_Query_Retorna_Scalar_Boolean(strScalar, "", "Erro ao verificar impressão da secção de tempera!", False)
    End Function

    ''' <summary>
    ''' Counts the 'VD' lines of the grid row's document. Imprime_Ordens needs the count to be above
    ''' 0 before it prints the double-glazing report.
    ''' </summary>
    Private Function ContaLinhasDuplo()

        Dim strScalar As String = "SELECT count(*) FROM DOCUMENTO_LN WHERE CODIGO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE Codigo LIKE ('" & DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString().Replace("'", "''") & "')) AND TPPROD IN ('VD')"
        Return Executa_Query_Retorna_Scalar_Integer(strScalar, "", "Erro ao verificar linhas de vidro duplo!", 0)

    End Function

    ''' <summary>
    ''' Uses the same tempering filter as strSQL_VD in Imprime_Ordens, so a change to one needs the
    ''' same change to the other.
    ''' </summary>
    Private Function ContaLinhasTempera()

        Dim strScalar As String = "SELECT count(*) FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Codigo LIKE '" & DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString().Replace("'", "''") & "'))) AND (Codigo_Auto IN (SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN WHERE (Codwork = 'TEMPVS') OR (Codwork = 'TEMPVD') UNION ALL SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 WHERE (Codwork = 'TEMPVS') OR (Codwork = 'TEMPVD') UNION ALL SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 WHERE (Codwork = 'TEMPVS') OR (Codwork = 'TEMPVD')))"
        Return Executa_Query_Retorna_Scalar_Integer(strScalar, "", "Erro ao verificar linhas de vidro com tempera!", 0)

    End Function

    ''' <summary>
    ''' Loading the template replaces whatever report was loaded in Report before.
    ''' </summary>
    Private Sub Imprime_Duplo(ByVal NCopies As Integer)

        'Abre report
        Try
            Report.Load(My.Settings.Reports.ToString & "\Ordens_Prod_Auto_SLD.frx")

            ' Each connection in the template is pointed at the application's configured database,
            ' not the one saved in the .frx.
            For i = 0 To Report.Dictionary.Connections.Count - 1
                Report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            ' A failure while loading or while setting connections shows a message for the
            ' configured language and returns without printing. A language not listed here gets no
            ' message.
            Select Case My.Settings.idioma
                Case "it-IT"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "fr-FR"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "en-EN"
                    MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "pt-PT"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "es-ES"
                    MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            Exit Sub
        End Try

        ' These data source names must exist in the template, and the three SQL fields must
        ' already have been filled by Imprime_Ordens.
        CType(Report.GetDataSource("DOCUMENTO_CB"), TableDataSource).SelectCommand = strSQL
        CType(Report.GetDataSource("DOCUMENTO_LN"), TableDataSource).SelectCommand = strSQL_VD
        CType(Report.GetDataSource("Perfil"), TableDataSource).SelectCommand = strPerfil

        Report.PrintSettings.Copies = NCopies
        Report.Print()

    End Sub

    ''' <summary>
    ''' Works the same way as Imprime_Duplo, but loads the tempering template.
    ''' </summary>
    Private Sub Imprime_Tempera(ByVal NCopies As Integer)

        'Abre report
        Try
            Report.Load(My.Settings.Reports.ToString & "\Ordens_Prod_Auto_SLT.frx")

            For i = 0 To Report.Dictionary.Connections.Count - 1
                Report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            Select Case My.Settings.idioma
                Case "it-IT"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "fr-FR"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "en-EN"
                    MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "pt-PT"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "es-ES"
                    MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            Exit Sub
        End Try

        CType(Report.GetDataSource("DOCUMENTO_CB"), TableDataSource).SelectCommand = strSQL
        CType(Report.GetDataSource("DOCUMENTO_LN"), TableDataSource).SelectCommand = strSQL_VD
        CType(Report.GetDataSource("Perfil"), TableDataSource).SelectCommand = strPerfil

        Report.PrintSettings.Copies = NCopies
        Report.Print()

    End Sub


#End Region

End Class
