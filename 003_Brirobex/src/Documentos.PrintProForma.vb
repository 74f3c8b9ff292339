' Builds, previews and optionally prints the pro forma report for the document in grid row Nrow.
' The user first picks detail or summary, which selects the FastReport template. The procedure
' then builds SQL for the header, lines, profile totals, line images and works, and binds those
' queries to the template's data sources. Watermark, void notice, certification footer and
' second-copy label are set from the document's state, type and year. On confirmation the report
' is printed with the document type's copy count, and issued documents are recorded as printed, so
' the next run takes the "2ª VIA" branch.
#Region " Imports "

Imports System.Data.SqlClient
Imports BrirobexComponents
#End Region

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region " Detalhe/Sumario "

    ''' <summary>
    ''' Logo "CL" puts the document image into the page watermark. The form's Nrow, TpDoc,
    ''' lblTipoDoc and Codigo_AutoTextBox must all describe the same document, because each feeds a
    ''' different part of the report.
    ''' </summary>
    Private Sub Print_ProForma(ByVal Logo As String)

        ' If idioma matches none of these cases, msg keeps whatever text it held from an earlier
        ' prompt.
        Select Case My.Settings.idioma
            Case "it-IT"
                msg = "Deseja imprimir o documento com detalhe ?"
            Case "fr-FR"
                msg = "Deseja imprimir o documento com detalhe ?"
            Case "en-EN"
                msg = "Deseja imprimir o documento com detalhe ?"
            Case "pt-PT"
                msg = "Deseja imprimir o documento com detalhe ?"
            Case "es-ES"
                msg = "Quieres imprimir el documento en detalle ?"
        End Select

        ' PrintDetalhe holds the DialogResult number: Cancel is 2 and stops here, Yes is 6 and
        ' selects the detail template, and No is 7 and selects the summary template.
        PrintDetalhe = MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If PrintDetalhe = "2" Then
            Exit Sub
        End If

        Dim Resp_1 As Boolean = Verifica_Impressao_Seccao()
        Dim strReports As String
        Dim NCopias As Integer

        strReports = String.Empty

        ' Single quotes in the type code are doubled so that it stays one SQL literal. For
        ' example, O'X is sent as 'O''X'.
        NCopias = Executa_Query_Retorna_Scalar_Integer("SELECT NCOPIAS FROM TIPOS_DOCUMENTOS WHERE CODIGO = '" & lblTipoDoc.Text.Replace("'", "''") & "'", "", "Erro ao verificar número de cópias a imprimir!", 1)

        ' The "_D" template is the detail layout. Only it gets the works query bound further down.
        If PrintDetalhe = "6" Then
            strReports = My.Settings.Reports.ToString & "\Proforma_A_D.frx"
        Else
            strReports = My.Settings.Reports.ToString & "\Proforma_A.frx"
        End If

        ' These form-level fields are cleared before each run so that values from a previous print
        ' do not carry over.
        NotPrinted = ""
        CodOrdem = ""
        NoPrint = False
        NoPrint2 = False

        Dim VIA2 As Boolean
        ' True when this document is already recorded as printed. That selects the Else branch,
        ' which labels the copy "2ª VIA".
        VIA2 = Verifica_Doc_Impresso(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString)

        ' The header row is looked up by the document code shown in the grid, with quotes doubled
        ' as in the other queries.
        strSQL = "SELECT * FROM VW_CABEC_DOCS " & _
        " WHERE Codigo LIKE ('" & DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.Replace("'", "''") & "')"

        ' Lines are found through the header's Codigo_Auto and sorted by LINHA, so the report
        ' lists them in document order.
        Dim strSQLLn = "SELECT * FROM VIEW_LINHAS_DOCS " & _
        "WHERE Codigo = (SELECT Codigo_Auto " & _
                        "FROM VW_CABEC_DOCS " & _
                        "WHERE Codigo LIKE ('" & DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.Replace("'", "''") & "')) " & _
        "ORDER BY LINHA"

        ' Returns one row: the total Quantidade of every profile row attached to any line of this
        ' document.
        strPerfil = "SELECT SUM(Quantidade) AS Quantidade " & _
        "FROM dbo.VW_Perfil_1 " & _
        "WHERE (CodLinhaDocumento IN " & _
        "(SELECT Codigo_Auto " & _
        "FROM dbo.DOCUMENTO_LN " & _
        "WHERE (Codigo = (SELECT Codigo_Auto " & _
                         "FROM dbo.DOCUMENTO_CB " & _
                         "WHERE (Codigo = '" & DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.Replace("'", "''") & "')))))"

        ' Images are matched to lines by ID_LINHA. This source is bound only for TpDoc "4".
        Dim strSQLLnN As String = "SELECT * FROM IMAGENS_LINHA " & _
        "WHERE ID_LINHA IN (SELECT CODIGO_AUTO " & _
                            "FROM DOCUMENTO_LN " & _
                            "WHERE CODIGO = (SELECT CODIGO_AUTO " & _
                                               "FROM DOCUMENTO_CB " & _
                                               "WHERE CODIGO = '" & DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.Replace("'", "''") & "'))"

        'Anulado
        Dim estado_anulado As String
        ' A value of "A" marks the document as void and turns on the "DOCUMENTO ANULADO" text
        ' below.
        estado_anulado = Get_Documento_Anulado(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString)

        Dim digitos As String
        ' These characters are placed before the certified-program footer for the listed document
        ' types dated after 2010.
        digitos = Get_Digitos_Hash(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString)

        Dim DOCCodeID As String
        ' Compared with "VAZIO" or blank below: either one counts as having no code for the
        ' watermark decision on transport types.
        DOCCodeID = Verifica_ATDocCodeID(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString)

        ' Works per line are linked to the document through the same Codigo_Auto chain as the line
        ' query.
        Dim strSQLWorks As String = "SELECT * FROM ViewWorksLinha " & _
                          "WHERE CodLinhaDocumento IN (" & _
                          "SELECT Codigo_Auto " & _
                          " FROM DOCUMENTO_LN " & _
                          " WHERE CODIGO =" & _
                            "(SELECT CODIGO_AUTO FROM VW_CABEC_DOCS " & _
                            "WHERE CODIGO = '" & DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.Replace("'", "''") & "'))"

        ' Every connection stored in the loaded template is repointed to the application's
        ' connection string, so the report runs against the configured database.
        Try
            Report.Load(strReports)
            For i As Integer = 0 To Report.Dictionary.Connections.Count - 1
                Report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch ex As Exception
            ' Any exception while loading or rewiring shows a message and leaves before any data
            ' source is bound or anything is shown.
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

        ' Both branches bind the same header, line and profile queries, and for TpDoc 4 also
        ' IMAGENS_LINHA. The first sets s2Via to blank and the second sets "2ª VIA".
        If VIA2 = False Then
            CType(Report.GetDataSource("DOCUMENTO_CB"), FastReport.Data.TableDataSource).SelectCommand = strSQL ' colocado report vista pre-impressao
            CType(Report.GetDataSource("DOCUMENTO_LN"), FastReport.Data.TableDataSource).SelectCommand = strSQLLn
            CType(Report.GetDataSource("Perfil"), FastReport.Data.TableDataSource).SelectCommand = strPerfil
            ' A single space is used instead of an empty string, here and in the watermark texts,
            ' to show nothing.
            CType(Report.FindObject("s2Via"), FastReport.TextObject).Text = " "

            ''''''''''''''''''Adicionado o detalhe dos trabalhos'''''''''''''''''

            If PrintDetalhe = 6 Then
                ' Bound only when the user answered Yes, matching the detail template chosen
                ' above.
                CType(Report.GetDataSource("ViewWorksLinha"), FastReport.Data.TableDataSource).SelectCommand = strSQLWorks ' colocado report vista pre-impressao
            End If

            If TpDoc = "4" Then
                CType(Report.GetDataSource("IMAGENS_LINHA"), FastReport.Data.TableDataSource).SelectCommand = strSQLLnN
            End If

            Dim wm As New FastReport.Watermark

            ' Base rule: issued documents get a blank watermark and drafts get the data-check
            ' text. The watermark stays enabled in both cases, so the text decides what appears.
            If isDocumentIssued(Codigo_AutoTextBox.Text) = True Then
                wm.Enabled = True
                wm.Text = " "
            Else
                wm.Enabled = True
                wm.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

            End If

            ' Type-based overrides. Types 3 to 6 are always blank. For transport types with the AT
            ' check on, the text depends only on DOCCodeID. For example, TpDoc "7", not issued,
            ' with DOCCodeID "VAZIO" keeps the data-check text.
            Select Case TpDoc
                Case "3", "4", "5", "6"
                    wm.Text = " "

                Case "7", "8", "9", "15", "19", "20"
                    If Verifica_Guias_AT() = True Then
                        If DOCCodeID = "VAZIO" Or Trim(DOCCodeID) = "" Then
                            wm.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
                        Else
                            wm.Text = " "
                        End If
                    End If
            End Select

            ' When the certification module flag reads False and TpDoc is "8", the watermark text
            ' is cleared whatever was chosen above.
            If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                           "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                           True) = False And TpDoc = "8" Then
                wm.Text = " "
            End If

            wm.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal

            ' With "CL" the image is stretched over the page behind any watermark text.
            If Logo = "CL" Then
                'Coloca logo
                wm.Image = Get_Imagem_Doc()
                wm.ImageSize = FastReport.WatermarkImageSize.Stretch
            End If

            ' Only the first page receives this watermark.
            Report.Pages(0).Watermark = wm

            Dim mmAnulado As FastReport.TextObject = CType(Report.FindObject("mmAnulado"), FastReport.TextObject)
            If estado_anulado = "A" Then
                mmAnulado.Text = "DOCUMENTO ANULADO"
            Else
                mmAnulado.Text = " "
            End If

            ' The footer is chosen by lblTipoDoc, not TpDoc. Val returns 0 for a non-numeric year,
            ' which sends such documents to the pre-2011 footer.
            Select Case lblTipoDoc.Text
                Case "1", "7", "8", "9", "10", "11", "12", "13", "15", "19", "20", "33", "34", "45"
                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    If Val(CStr(Verifica_Ano_Doc(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString))) > 2010 Then
                        ' For example, digitos "Ab12" gives "Ab12-Processado por Programa
                        ' Certificado…".
                        mmNCert.Text = digitos & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"

                        ' Type 8 without the certification module loses the digit prefix and the
                        ' watermark text.
                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                                       "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                                       True) = False And TpDoc = "8" Then
                            wm.Text = " "
                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"

                        End If
                    Else
                        ' Documents from 2010 or earlier get the plain footer. The disabled
                        ' watermark assigned below replaces wm, so neither its text nor the logo
                        ' is drawn.
                        mmNCert.Text = "Documento Processado por Computador"

                        Dim wm_3 As New FastReport.Watermark
                        wm_3.Enabled = False
                        wm_3.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                                       "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                                       True) = False And lblTipoDoc.Text = "8" Then
                            wm_3.Text = " "
                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"
                        End If

                        wm_3.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal

                        Report.Pages(0).Watermark = wm_3


                    End If

                ' Types outside the list keep wm and get the certified footer without the digit
                ' prefix when dated after 2010.
                Case Else

                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    If Val(CStr(Verifica_Ano_Doc(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString))) > 2010 Then
                        mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"
                    Else
                        mmNCert.Text = "Documento Processado por Computador"
                    End If
            End Select

        Else

            ' Second-copy branch. It follows the same steps as the first branch, except for the
            ' "2ª VIA" label and the Case Else handling.
            CType(Report.GetDataSource("DOCUMENTO_CB"), FastReport.Data.TableDataSource).SelectCommand = strSQL ' colocado report vista pre-impressao
            CType(Report.GetDataSource("DOCUMENTO_LN"), FastReport.Data.TableDataSource).SelectCommand = strSQLLn
            CType(Report.GetDataSource("Perfil"), FastReport.Data.TableDataSource).SelectCommand = strPerfil
            CType(Report.FindObject("s2Via"), FastReport.TextObject).Text = "2ª VIA"

            ''''''''''''''''''Adicionado o detalhe dos trabalhos'''''''''''''''''

            If PrintDetalhe = 6 Then
                CType(Report.GetDataSource("ViewWorksLinha"), FastReport.Data.TableDataSource).SelectCommand = strSQLWorks ' colocado report vista pre-impressao
            End If

            If TpDoc = "4" Then
                CType(Report.GetDataSource("IMAGENS_LINHA"), FastReport.Data.TableDataSource).SelectCommand = strSQLLnN
            End If

            Dim wm2 As New FastReport.Watermark

            If isDocumentIssued(Codigo_AutoTextBox.Text) = True Then
                wm2.Enabled = True
                wm2.Text = " "
            Else
                wm2.Enabled = True
                wm2.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

            End If

            Select Case TpDoc
                Case "3", "4", "5", "6"
                    wm2.Text = " "

                Case "7", "8", "9", "15", "19", "20"
                    If Verifica_Guias_AT() = True Then
                        If DOCCodeID = "VAZIO" Or Trim(DOCCodeID) = "" Then
                            wm2.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
                        Else
                            wm2.Text = " "
                        End If
                    End If
            End Select

            If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                           "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                           True) = False And TpDoc = "8" Then
                wm2.Text = " "
            End If

            wm2.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal

            If Logo = "CL" Then
                'Coloca logo
                wm2.Image = Get_Imagem_Doc()
                wm2.ImageSize = FastReport.WatermarkImageSize.Stretch
            End If

            Report.Pages(0).Watermark = wm2

            Dim mmAnulado As FastReport.TextObject = CType(Report.FindObject("mmAnulado"), FastReport.TextObject)
            If estado_anulado = "A" Then
                mmAnulado.Text = "DOCUMENTO ANULADO"
            Else
                mmAnulado.Text = " "
            End If

            Select Case lblTipoDoc.Text
                Case "1", "7", "8", "9", "10", "11", "12", "13", "15", "19", "20", "33", "34", "45"
                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    If Val(CStr(Verifica_Ano_Doc(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString))) > 2010 Then
                        mmNCert.Text = digitos & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"

                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                                       "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                                       True) = False And TpDoc = "8" Then
                            wm2.Text = " "
                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"

                        End If
                    Else
                        mmNCert.Text = "Documento Processado por Computador"

                        Dim wm3 As New FastReport.Watermark
                        wm3.Enabled = False
                        wm3.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                                       "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                                       True) = False And lblTipoDoc.Text = "8" Then
                            wm3.Text = " "
                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"
                        End If

                        wm3.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal

                        Report.Pages(0).Watermark = wm3
                    End If

                ' Unlike the first branch, every type outside the list ends here with a disabled
                ' watermark replacing wm2, so no watermark text or logo is drawn for them.
                Case Else

                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    If Val(CStr(Verifica_Ano_Doc(DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString))) > 2010 Then
                        mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"
                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                                       "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                                       True) = False And lblTipoDoc.Text = "8" Then
                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"

                        End If
                    Else
                        mmNCert.Text = "Documento Processado por Computador"
                    End If

                    ' This replacement happens whatever the year, after the footer text is set
                    ' above.
                    Dim wm3 As New FastReport.Watermark
                    wm3.Enabled = False
                    wm3.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                    If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", _
                                                   "", "Erro ao verificar módulo de certificação de Abril de 2012!", _
                                                   True) = False And lblTipoDoc.Text = "8" Then
                        wm3.Text = " "

                    End If

                    wm3.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal

                    Report.Pages(0).Watermark = wm3

            End Select

        End If

        ' The preview offers no Print button, so printing only happens through the prompt that
        ' follows. The setting is global and also applies to later previews in the process.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.Save Or FastReport.PreviewButtons.Find Or FastReport.PreviewButtons.Zoom Or FastReport.PreviewButtons.Navigator Or FastReport.PreviewButtons.Close
        ' The report is shown with the data sources and objects set above.
        Report.Show()    ' colocado report vista pre-impressao

        'Impressão Direta
        Select Case My.Settings.idioma
            Case "it-IT"
                msg = "Deseja imprimir os documentos?"
            Case "fr-FR"
                msg = "Deseja imprimir os documentos?"
            Case "en-EN"
                msg = "Deseja imprimir os documentos?"
            Case "pt-PT"
                msg = "Deseja imprimir os documentos?"
            Case "es-ES"
                msg = "Quieres imprimir el documento?"
        End Select

        ' Answering No leaves the document unmarked, so the next run still takes the first-copy
        ' branch.
        If MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The printer dialog is shown with the copy count from TIPOS_DOCUMENTOS preset. The
            ' user can still change it there.
            Report.PrintSettings.ShowDialog = True
            Report.PrintSettings.Copies = NCopias
            Dim Impressora As Drawing.Printing.PrinterSettings = Nothing
            ' Cancelling the print dialog prints nothing and records nothing. Only issued documents
            ' are recorded as printed, so a draft can be printed again without becoming a "2ª VIA".
            ' The code is read from CurrentRow, while the report used row Nrow, so both must point
            ' at the same document.
            If Report.Prepare() AndAlso Report.ShowPrintDialog(Impressora) Then
                ' Prints the pages prepared just above, on the printer chosen in the dialog.
                Report.PrintPrepared(Impressora)
                If isDocumentIssued(Codigo_AutoTextBox.Text) = True Then
                    MarcaImpresso(Me.DOCUMENTO_CBDataGridView.CurrentRow.Cells("CodDoc").Value.ToString)
                End If
            End If
        End If

    End Sub

#End Region
End Class
