' Prints the down-payment invoice held in _downPaymentBody through a FastReport template, and
' lists the document series that may apply to it. _PrintData reads the document's printed flag,
' status, hash fragment and AT code from the database, then points the template's data sources at
' queries filtered by the same document code. It then sets the first page's watermark and status
' texts, shows a preview, and after confirmation prints and flags issued documents as printed. The
' first printout of an issued document is an original; once OPRINTED is set, later runs print as a
' second copy. __LoadDocumentSeries queries series through an EntityContext and keeps those that
' qualify for this document type.
Imports FastReport
Imports FastReport.Data
Imports FastReport.Utils
Imports ADODB
Imports Brirobex.Model
Imports Brirobex.Classes
Imports BrirobexComponents

Partial Public Class FrmDPDownPaymentInvoice
    Inherits Form

    ''' <summary>
    ''' Builds, previews and optionally prints the report for the current document. It returns False
    ''' only when the template cannot be loaded or connected. Declining the print prompt or
    ''' cancelling the dialog still returns True.
    ''' </summary>
    Private Function _PrintData(ByVal logo As Boolean) As Boolean
        Dim _report As String
        Dim _DocCode As String
        Dim _NumeroCopias As Integer
        Dim _DocImpresso As Boolean
        Dim _SqlDocHeader As String
        Dim _SqlDocBody As Object
        Dim _SqlAdianta As String
        Dim _SqlDocImagens As String
        Dim _EstadoDoc As String
        Dim _HashCode As String
        Dim _CodigoAT As String
        Dim _SqlWorks As String

        ' The template is a fixed file name inside the reports folder taken from the application
        ' settings.
        _report = My.Settings.Reports.ToString & "\Factura_Adiant.frx"

        ' Single quotes are doubled so the code can sit inside the SQL string literals below. For
        ' example, O'B becomes O''B.
        _DocCode = Replace(_downPaymentBody.DocumentCode, "'", "''")

        '* Número de Cópias
        _NumeroCopias = Executa_Query_Retorna_Scalar_Integer("SELECT NCOPIAS " & _
                                                             "FROM TIPOS_DOCUMENTOS " & _
                                                             "WHERE CODIGO = '" & 31 & "'", "", "Erro ao verificar número de cópias a imprimir!", 1)

        ' This flag chooses the branch further down: False prints an original, True prints a copy
        ' labelled "2ª VIA".
        _DocImpresso = Executa_Query_Retorna_Scalar_Boolean("SELECT OPRINTED FROM DOCUMENTO_CB WHERE Codigo = '" & _DocCode & "'", _
                                                                     "", "Erro ao verificar documento impresso!", False)

        _SqlDocHeader = "SELECT * FROM VW_CABEC_DOCS  WHERE Codigo LIKE ('" & _DocCode & "')"

        _SqlDocBody = "SELECT * FROM VIEW_LINHAS_DOCS WHERE Codigo = " & _
                      "(SELECT Codigo_Auto FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & _DocCode & "')) ORDER BY LINHA"

        _SqlAdianta = "SELECT SUM(Quantidade) AS Quantidade FROM dbo.VW_Perfil_1 " &
                        "WHERE (CodLinhaDocumento IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_LN " & _
                                                     "WHERE (Codigo = (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB " & _
                                                                     "WHERE (Codigo = '" & _DocCode & "')))))"
        _SqlDocImagens = "SELECT * FROM IMAGENS_LINHA WHERE ID_LINHA IN " &
                         "(SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = " &
                         "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = '" & _DocCode & "'))"

        _EstadoDoc = Executa_Query_Retorna_Scalar_String("SELECT INVOICESTATUS FROM DOCUMENTO_CB WHERE Codigo = '" & _DocCode & "'", _
                                                         "", "Erro ao verificar estado do documento!", "")

        '* HashCode do Doc
        _HashCode = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("select substring(hash,1,1) + substring(hash,11,1) + substring(hash,21,1) + substring(hash,31,1) from documento_cb where Codigo = '" & _DocCode & "'", "", "", "####")

        '* Código AT do documento
        _CodigoAT = Executa_Query_Retorna_Scalar_String("SELECT ISNULL(ATDocCodeID,'VAZIO') FROM DOCUMENTO_CB WHERE Codigo = '" & _DocCode & "'", "", "Erro ao verificar código AT do documento!", "")

        _SqlWorks = "SELECT * FROM ViewWorksLinha WHERE CodLinhaDocumento IN " + _
                    "(SELECT Codigo_Auto  FROM DOCUMENTO_LN " + _
                                        " WHERE CODIGO =" + _
                                        "(SELECT CODIGO_AUTO FROM VW_CABEC_DOCS " + _
                                                            "WHERE CODIGO = '" & _DocCode & "'))"

        Dim _fr As New Report()

        ' carrega ficheiro de report
        Try
            ' Every connection defined in the template is repointed at the application's own
            ' connection string, so the template's stored connection is not used.
            _fr.Load(_report)
            For _i As Integer = 0 To _fr.Dictionary.Connections.Count - 1
                _fr.Dictionary.Connections(_i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch
            ' Any exception from loading or from the connection loop ends up here, not only a
            ' missing file.
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName,
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            _fr.Dispose()
            Return False
        End Try

        ' Assign Data Source
        If _DocImpresso = False Then
            ' The same three data-source queries are assigned in both branches. Only the copy
            ' label, the watermark image and the fallback watermark differ between them.
            CType(_fr.GetDataSource("DOCUMENTO_CB"), TableDataSource).SelectCommand = _SqlDocHeader
            CType(_fr.GetDataSource("DOCUMENTO_LN"), TableDataSource).SelectCommand = _SqlDocBody
            CType(_fr.GetDataSource("Perfil"), TableDataSource).SelectCommand = _SqlAdianta
            ' A single space blanks the label while keeping the text object in place.
            CType(_fr.FindObject("s2Via"), TextObject).Text = " "

            Dim _wt As New Watermark
            If _downPaymentBody.IsIssued Then
                _wt.Enabled = True
                _wt.Text = " "
            Else
                _wt.Enabled = True
                ' Documents that are not yet issued carry this text across the page so the
                ' printout cannot pass as a final invoice.
                _wt.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
            End If
            _wt.TextRotation = WatermarkTextRotation.ForwardDiagonal

            _wt.Image = Nothing
            ' In the original branch the logo image appears only when the caller asks for it. The
            ' copy branch always adds it.
            If logo Then
                _wt.Image = Funcoes_Partilhadas.Get_Imagem_Doc()
                _wt.ImageSize = WatermarkImageSize.Stretch
            End If
            CType(_fr.Pages(0), ReportPage).Watermark = _wt

            Dim _t As TextObject = CType(_fr.FindObject("mmAnulado"), TextObject)

            ' Status "A" marks a cancelled document. Any other value, including the empty
            ' fallback, leaves the label blank.
            If _EstadoDoc = "A" Then
                _t.Text = "DOCUMENTO ANULADO"
            Else
                _t.Text = " "
            End If

            Dim _tnc As TextObject = CType(_fr.FindObject("mmNCert"), TextObject)
            ' Val of an empty or non-numeric result is 0, so a failed date lookup takes the Else
            ' branch. Only documents issued after 2010 get the hash-prefixed certification line.
            If Val(Executa_Query_Retorna_Scalar_String("SELECT YEAR(DATAEMISSAO) " & _
                                           "FROM DOCUMENTO_CB WHERE Codigo = '" & _DocCode & "'", _
                                              "", _
                                          "Erro ao verificar data do documento!", "")) > 2010 Then
                _tnc.Text = _HashCode & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Unipessoal"
            Else
                _tnc.Text = "Documento Processado por Computador"
                ' This disabled watermark replaces the one set above, so documents from 2010 or
                ' earlier print with neither the check-only text nor the logo.
                Dim _wtnc As New Watermark

                _wtnc.Enabled = False
                _wtnc.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                _wtnc.TextRotation = WatermarkTextRotation.ForwardDiagonal
                CType(_fr.Pages(0), ReportPage).Watermark = _wtnc
            End If
        Else
            CType(_fr.GetDataSource("DOCUMENTO_CB"), TableDataSource).SelectCommand = _SqlDocHeader
            CType(_fr.GetDataSource("DOCUMENTO_LN"), TableDataSource).SelectCommand = _SqlDocBody
            CType(_fr.GetDataSource("Perfil"), TableDataSource).SelectCommand = _SqlAdianta
            ' Reaching this branch means OPRINTED was already set, so the page is labelled as a
            ' second copy.
            CType(_fr.FindObject("s2Via"), TextObject).Text = "2ª VIA"

            Dim _wt As New Watermark
            If _downPaymentBody.IsIssued Then
                _wt.Enabled = True
                _wt.Text = " "
            Else
                _wt.Enabled = True
                _wt.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
            End If
            _wt.TextRotation = WatermarkTextRotation.ForwardDiagonal
            _wt.Image = Funcoes_Partilhadas.Get_Imagem_Doc()
            _wt.ImageSize = WatermarkImageSize.Stretch
            CType(_fr.Pages(0), ReportPage).Watermark = _wt

            Dim _t As TextObject = CType(_fr.FindObject("mmAnulado"), TextObject)

            If _EstadoDoc = "A" Then
                _t.Text = "DOCUMENTO ANULADO"
            Else
                _t.Text = " "
            End If

            Dim _tnc As TextObject = CType(_fr.FindObject("mmNCert"), TextObject)
            If Val(Executa_Query_Retorna_Scalar_String("SELECT YEAR(DATAEMISSAO) " &
                                           "FROM DOCUMENTO_CB WHERE Codigo = '" & _DocCode & "'",
                                              "",
                                          "Erro ao verificar data do documento!", "")) > 2010 Then
                _tnc.Text = _HashCode & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Unipessoal"
            Else
                _tnc.Text = "Documento Processado por Computador"
                Dim _wtnc As New Watermark

                _wtnc.Enabled = False
                _wtnc.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                _wtnc.TextRotation = WatermarkTextRotation.ForwardDiagonal
                CType(_fr.Pages(0), ReportPage).Watermark = _wtnc
            End If
        End If

        ' Config.PreviewSettings is global to FastReport, so this button set also applies to any
        ' later preview in the application.
        Config.PreviewSettings.Buttons = PreviewButtons.Save + PreviewButtons.Find + PreviewButtons.Zoom _
                       + PreviewButtons.Navigator + PreviewButtons.Close

        ' The preview comes first. The print prompt is offered only after the user has seen the
        ' rendered document.
        _fr.Show()
        If BrirobexComponents.MessageBox.Show("Deseja imprimir os documentos?", Application.ProductName,
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim _PrintDoc As Boolean
            '* Verify if print Document by Section
            _PrintDoc = Executa_Query_Retorna_Scalar_Boolean("SELECT PRINTDOCSECCAO FROM CONFIGURACOES", "", "Erro ao verificar impressão de documentos por secção!", False)

            _fr.PrintSettings.ShowDialog = True
            ' The copy count comes from the document-type table and is preset here, but the print
            ' dialog is still shown and may change it.
            _fr.PrintSettings.Copies = _NumeroCopias
            Dim _printerSettings As Drawing.Printing.PrinterSettings = Nothing
            ' Cancelling the print dialog prints nothing and leaves the document unmarked. Only
            ' issued documents are marked printed. A printout of a document not yet issued leaves
            ' later prints as originals.
            If _fr.Prepare() AndAlso _fr.ShowPrintDialog(_printerSettings) Then
                ' PrintPrepared reuses the pages built by Prepare with the settings returned from
                ' the dialog, so the report is not rebuilt.
                _fr.PrintPrepared(_printerSettings)
                If _downPaymentBody.IsIssued = True Then
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET OPrinted = 1 WHERE (Codigo IN('" & _DocCode & "'))", "", "Erro ao marcar documento como impresso!")
                End If
            End If
        End If

        ' The report is disposed on every path past the load step, whether or not anything was
        ' printed.
        _fr.Dispose()
        Return True

    End Function
    ''' <summary>
    ''' Returns series keyed by ID as text. An issued document with code "Normal" gets a built-in
    ''' entry with ID 0, created without any query. Otherwise series are read through
    ''' _serialContext, filtered either by code or by active and not deleted, and narrowed in the
    ''' loop. A null or empty query result gives an empty dictionary.
    ''' </summary>
    Private Function __LoadDocumentSeries(Optional ByVal code As String = Nothing, Optional ByVal isIssued As Boolean = False, Optional ByVal issueDate As Date = Nothing) As Dictionary(Of String, SerialTable)

        Dim _serialContext As EntityContext(Of SerialTable) = Nothing

        _serialContext = New EntityContext(Of SerialTable)(_modelContext, New SerialTable(_modelContext, Nothing, Nothing))

        Dim _listSeries As Dictionary(Of String, SerialTable) = Nothing

        If code = "Normal" And isIssued = True Then
            Dim _serialNormal = New SerialTable(_modelContext, Nothing, Nothing)
            _serialNormal.Init()
            _serialNormal.ID = 0
            _serialNormal.Code = "Normal"

            _listSeries = New Dictionary(Of String, SerialTable)
            _listSeries.Add("0", _serialNormal)
        Else
            Dim _filters As Dictionary(Of String, Object) = New Dictionary(Of String, Object)

            ' A blank code or an unissued document lists every active, non-deleted series. Only an
            ' issued document with a code filters on that code.
            If String.IsNullOrWhiteSpace(code) Or Not isIssued Then
                _filters.Add("IsActive", True)
                _filters.Add("IsDeleted", False)
            Else
                _filters.Add("Code", code)
            End If

            Dim _orders As Dictionary(Of String, String) = New Dictionary(Of String, String)

            ' select default serial
            _orders.Add("IsDefault", "DESC")

            ' select last serial
            _orders.Add("ID", "DESC")

            ' Results arrive with default series first, then by descending ID, so the newest
            ' series follows the default one.
            Dim _series As Dictionary(Of String, SerialTable) = _serialContext.List(_filters, _orders, Nothing)

            If IsNothing(_series) Then Return New Dictionary(Of String, SerialTable)

            If _series.Count = 0 Then Return New Dictionary(Of String, SerialTable)

            _listSeries = New Dictionary(Of String, SerialTable)

            ' verifica se já existiu alguma série já selecionada para o documento original e está ativa
            For Each _serial As SerialTable In _series.Values
                ' With a blank code, each series must cover its own date and be linked to the
                ' down-payment document type. If any series has no date, the whole result becomes
                ' empty rather than that series being skipped.
                If String.IsNullOrWhiteSpace(code) Then
                    ' verify if it is the document's serial ( To print the serial in the representation )
                    If IsNothing(_serial.GetDate()) Then Return New Dictionary(Of String, SerialTable)
                    Dim _date As Date = _serial.GetDate().Value
                    If IsNothing(_date) Then Return New Dictionary(Of String, SerialTable)
                    ' The end date is pushed to 23:59:59 of its day, so a date during the last day
                    ' still falls inside the range. This change stays on the returned SerialTable
                    ' object.
                    _serial.EndDate = New Date(_serial.EndDate.Year, _serial.EndDate.Month, _serial.EndDate.Day, 23, 59, 59)
                    ' Both bounds are strict: a date exactly equal to BeginDate is excluded. A
                    ' series with no AT code never qualifies.
                    If _serial.BeginDate < _date And _serial.EndDate > _date And Not IsNothing(_serial.ATCode) Then

                        Dim _lines As Dictionary(Of String, SerialDocTypeTable) = _serial.GetLines

                        If IsNothing(_lines) Then Return New Dictionary(Of String, SerialTable)

                        For Each _line As SerialDocTypeTable In _lines.Values
                            If _line.DocTypeID = TipoDocFaturaAdiantamento And _line.IsActive And Not _line.IsDeleted Then
                                _listSeries.Add(_serial.ID, _serial)
                                ' Leaving after the first matching line stops one series from
                                ' being added twice under the same key.
                                Exit For
                            End If
                        Next
                    End If
                Else
                    ' With a code given, every returned series is kept except one whose code is
                    ' "0".
                    If _serial.Code <> "0" Then _listSeries.Add(_serial.ID, _serial)
                End If
            Next

        End If

        Return _listSeries

    End Function
End Class
