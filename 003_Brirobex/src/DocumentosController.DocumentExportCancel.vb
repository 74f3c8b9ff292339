' Cancels or deletes a document and undoes the export links that tie it to the documents it was
' created from. DocumentExportCancel reads a tracking map from DocumentExportTable and picks as
' the source type the type that comes just before this document's type in that map. It also maps
' the document type to one Export_* column. On cancellation it first checks the reason and the
' workstation clock against the server. It then marks the document, and its final document when
' given, with status "A", signs the final document and rebuilds the QR code for types in
' TipoDocumentosEmissao. Next it clears the matching export flag and code on each source
' document's lines and header, and last it records the cancel or delete in the export table.
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports System.Web
Imports Brirobex.Model


Partial Public Class DocumentosController

    ''' <summary>
    ''' Returns True only when every step succeeds. Most failures return False with a message in
    ''' errorMessage, but the two QR code failures show a message box instead. With delete False a
    ''' non-blank reason is needed and the document is marked cancelled. With delete True the
    ''' status, signature and QR steps are skipped, and only the export links and the export table
    ''' are updated.
    ''' </summary>
    Public Function DocumentExportCancel(documentoCb As DocumentoCbTable, Optional delete As Boolean = False, Optional docFinalCb As DocFinalCbTable = Nothing, Optional reason As String = Nothing, Optional ByRef errorMessage As String = "") As Boolean
        ' The export table is built on the controller's _modelContext, the same context used by
        ' the saves below. Init is called on it before DocumentTracking queries it.
        Dim tableExport As DocumentExportTable = New DocumentExportTable(_modelContext, Nothing, Nothing)
        tableExport.Init()
        ' Outer keys are document types, compared with Tipo_Doc below. Inner keys are codes used
        ' to load source documents in the release loop, each paired with a status text.
        Dim docTracking As Dictionary(Of Integer, Dictionary(Of Long, String)) = tableExport.DocumentTracking(documentoCb)
        ' The four checks return separate messages so the failing stage can be told apart: no map,
        ' an empty map, an empty first entry, or a type that is not in the map.
        If IsNothing(docTracking) Then
            errorMessage = "Erro ao ler tabela de exportações!"
            Return False
        ElseIf docTracking.Count = 0 Then
            errorMessage = "Erro ao ler tabela de exportações #2!"
            Return False
        ElseIf docTracking(docTracking.Keys(0)).Count = 0 Then
            errorMessage = "Erro ao ler tabela de exportações #3"
            Return False
        ElseIf Not docTracking.ContainsKey(documentoCb.Tipo_Doc) AndAlso _
                docTracking(docTracking.Keys(0))(docTracking(docTracking.Keys(0)).Keys(0)) <> "---" Then
            errorMessage = "Erro ao rastrear documento!"
            Return False
        End If

        ' Zero means there is no source type, and the release loop further down is then skipped
        ' entirely.
        Dim documentReferencedDocType As Integer = 0
        ' Walks the types in the dictionary's enumeration order and keeps the one seen just before
        ' this document's type. Example: keys 12, 13, 1 with Tipo_Doc 1 give 13, while Tipo_Doc 12
        ' exits on the first key and leaves 0.
        For Each docType As Integer In docTracking.Keys
            If docType = documentoCb.Tipo_Doc Then
                Exit For
            End If
            documentReferencedDocType = docType
        Next

        ' An empty inner map for the chosen source type is treated as an error here, not as a case
        ' with nothing to release.
        If documentReferencedDocType <> 0 AndAlso docTracking(documentReferencedDocType).Count = 0 Then
            errorMessage = "Erro ao obter informações de rastreio de documento!"
            Return False
        End If

        ' columnCodeToCancel is only ever given empty strings in this method and is not read
        ' afterwards.
        Dim columnToCancel As String = String.Empty
        Dim columnCodeToCancel As String = String.Empty
        ' Holds the source document codes to release. It stays Nothing when
        ' documentReferencedDocType is 0, which matches the guard before the release loop.
        Dim exportColumnStatus As Dictionary(Of Long, String) = Nothing
        If documentReferencedDocType <> 0 Then exportColumnStatus = docTracking(documentReferencedDocType)
        ' Maps the document type to the Export_* name that both Select Case blocks below switch
        ' on; several types share one column, e.g. 7 and 16 both release Export_GRM. Types 2, 15
        ' and any type not listed get an empty name, so neither Select Case matches. Source
        ' documents are then still loaded, but nothing on them is saved.
        If documentoCb.Tipo_Doc = 1 OrElse documentoCb.Tipo_Doc = 14 Then
            columnToCancel = "Export_FT"
        ElseIf documentoCb.Tipo_Doc = 2 Then
            columnToCancel = String.Empty
            columnCodeToCancel = String.Empty
        ElseIf documentoCb.Tipo_Doc = 3 Then
            columnToCancel = "Export_OP"
        ElseIf documentoCb.Tipo_Doc = 4 Then
            columnToCancel = "Export_OPM"
        ElseIf documentoCb.Tipo_Doc = 5 Then
            columnToCancel = "Export_OPNC"
        ElseIf documentoCb.Tipo_Doc = 6 Then
            columnToCancel = "Export_OPMT"
        ElseIf documentoCb.Tipo_Doc = 7 OrElse documentoCb.Tipo_Doc = 16 Then
            columnToCancel = "Export_GRM"
        ElseIf documentoCb.Tipo_Doc = 8 OrElse documentoCb.Tipo_Doc = 22 Then
            columnToCancel = "Export_GT"
        ElseIf documentoCb.Tipo_Doc = 9 Then
            columnToCancel = "Export_GTO"
        ElseIf documentoCb.Tipo_Doc = 10 OrElse documentoCb.Tipo_Doc = 17 Then
            columnToCancel = "Export_NTD"
        ElseIf documentoCb.Tipo_Doc = 11 OrElse documentoCb.Tipo_Doc = 18 Then
            columnToCancel = "Export_NTC"
        ElseIf documentoCb.Tipo_Doc = 12 Then
            columnToCancel = "Export_ORC"
        ElseIf documentoCb.Tipo_Doc = 13 OrElse documentoCb.Tipo_Doc = 24 Then
            columnToCancel = "Export_VND"
        ElseIf documentoCb.Tipo_Doc = 15 Then
            columnToCancel = String.Empty
            columnCodeToCancel = String.Empty
        ElseIf documentoCb.Tipo_Doc = 19 OrElse documentoCb.Tipo_Doc = 20 Then
            columnToCancel = "Export_DEV"
        ElseIf documentoCb.Tipo_Doc = 21 Then
            columnToCancel = "Export_EMP"
        ElseIf documentoCb.Tipo_Doc = 23 Then
            columnToCancel = "Export_ENC"
        ElseIf documentoCb.Tipo_Doc = 25 Then
            columnToCancel = "Export_NC"
        ElseIf documentoCb.Tipo_Doc = 31 Then
            columnToCancel = "Export_FTA"
        ElseIf documentoCb.Tipo_Doc = 32 Then
            columnToCancel = "Export_NTCA"
        ElseIf documentoCb.Tipo_Doc = 45 Then
            columnToCancel = "Export_FR"
        Else
            columnToCancel = String.Empty
            columnCodeToCancel = String.Empty
        End If

        ' The reason checks apply only to cancellation; this one rejects a reason that is Nothing.
        If delete = False And IsNothing(reason) Then
            errorMessage = "O motivo tem que estar preenchido!"
            Return False
        End If

        ' Rejects blank text, e.g. "   " trims to length 0. The inner If keeps reason.Trim from
        ' running on Nothing, even though And evaluates both of its sides.
        If delete = False And If(IsNothing(reason), 0, reason.Trim.Length) = 0 Then
            errorMessage = "O motivo tem que estar preenchido (vazio)!"
            Return False
        End If

        ' Runs for delete True as well. A document marked Emitir whose type is in
        ' TipoDocumentosEmissao cannot go on without its final document, because the cancel path
        ' saves and signs that document.
        If (documentoCb.Emitir And DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCb.Tipo_Doc)) AndAlso IsNothing(docFinalCb) Then
            errorMessage = "Erro ao carregar documento final (obrigatório)!"
            Return False
        End If

        ' Cancellation-only block. It stamps the audit fields, updates and signs the final
        ' document, and rebuilds the QR code, all before any source document is released.
        If delete = False Then

            ' The user name comes from the label on the Principal form. A Nothing text becomes
            ' "(Unknown)" before it is written into Modificado.
            Dim userName As String = Principal.lblUser.Text
            If IsNothing(userName) Then userName = "(Unknown)"
            Dim minutes As String
            Dim dateClient As Date = Date.Now
            ' The server date from documentoCb.GetDate, not the local clock, is what gets written
            ' into Modificado on both documents.
            Dim dateServer As Date = CDate(documentoCb.GetDate)
            If IsNothing(dateClient) Then
                errorMessage = "Erro ao obter data do cliente!"
                Return False
            ElseIf IsNothing(dateServer) Then
                errorMessage = "Erro ao obter data do servidor!"
                Return False
            Else
                ' Clocks more than two minutes apart in either direction stop the cancellation.
                ' Example: server 10:03:30 against workstation 10:00:00 is 3.5 minutes and fails,
                ' while 10:01:30 against 10:00:00 passes.
                Dim timeDifference As TimeSpan = (dateServer - dateClient)
                If Math.Abs(timeDifference.TotalMinutes) > 2 Then
                    errorMessage = "Erro: a data do servidor e do posto não estão sincronizadas!"
                    Return False
                Else
                    ' Minutes are zero-padded by hand, so minute 5 becomes "05"; day, month and
                    ' hour are written without padding.
                    minutes = dateServer.Minute.ToString
                    If minutes.Length = 1 Then minutes = "0" & minutes
                End If
            End If

            ' Status "A" is written with the reason placed before the existing notes: reason "X"
            ' with notes "Y" gives "X - Y", and with no notes just "X". Modificado takes the form
            ' user : day/month/year - hour:minutes, so hour 9 and minute 5 end in "9:05".
            documentoCb.InvoiceStatus = "A"
            documentoCb.Observacoes = reason & (If(IsNothing(documentoCb.Observacoes), "", " - " & documentoCb.Observacoes))
            documentoCb.Modificado = userName & " : " & dateServer.Day.ToString & "/" & dateServer.Month.ToString & "/" & dateServer.Year.ToString & " - " & dateServer.Hour.ToString & ":" & minutes
            ' Save is given the names of the three columns changed above. A False result stops the
            ' method before the final document or any source document is touched.
            If documentoCb.Save("InvoiceStatus", "Observacoes", "Modificado") = False Then
                errorMessage = "Erro ao gravar estado de documento!"
                Return False
            End If

            ' When a final document is given, it gets the same status "A" and the same Modificado
            ' stamp as the header.
            If Not IsNothing(docFinalCb) Then

                docFinalCb.InvoiceStatus = "A"
                ' Here, unlike on the header, the reason is added after a space: notes "Y" with
                ' reason "X" give "Y X", and with no notes the result is " X" with a leading
                ' space.
                docFinalCb.Observacoes = If(IsNothing(docFinalCb.Observacoes), "", docFinalCb.Observacoes) & " " & reason
                docFinalCb.Modificado = userName & " : " & dateServer.Day.ToString & "/" & dateServer.Month.ToString & "/" & dateServer.Year.ToString & " - " & dateServer.Hour.ToString & ":" & minutes
                If docFinalCb.Save("InvoiceStatus", "Observacoes", "Modificado") = False Then
                    errorMessage = "Erro ao gravar estado de documento final!"
                    Return False
                End If

                ' Sign is called only after the status, notes and stamp have been saved.
                ' VerifySignature must then return exactly 1; any other value is rejected.
                If docFinalCb.Sign() = False Then
                    errorMessage = "Erro ao assinar cabeçalho do documento final!"
                    Return False
                ElseIf docFinalCb.VerifySignature() <> 1 Then
                    errorMessage = "Erro: a assinatura do documento final não é válida!"
                    Return False
                End If

            End If

            ' For types in TipoDocumentosEmissao the QR code is rebuilt and stored. These two
            ' failure paths roll back the _modelContext transaction and show a message box without
            ' setting errorMessage. No other early return in this method calls
            ' RollbackTransaction.
            If DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCb.Tipo_Doc) Then
                Dim qrCode As AtQrCode
                ' The QR code is built from documentoCb after its new status and notes have been
                ' saved, with Nothing as the second argument.
                qrCode = New AtQrCode(documentoCb, Nothing)
                ' A non-empty ErrorMessage right after construction stops the method before
                ' anything is stored.
                If qrCode.ErrorMessage.Length > 0 Then
                    _modelContext.RollbackTransaction()
                    ' The caption is Application.ProductName, so on this path the method shows a
                    ' dialog to the user directly.
                    BrirobexComponents.MessageBox.Show("Erro na Criação de QRCode: " & qrCode.ErrorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If qrCode.SaveMessageTextAndBytesToDatabase() = False Then
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro na Criação de QRCode: " & qrCode.ErrorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

        End If

        ' Release phase, run for both cancel and delete. Each source document listed for the
        ' source type is loaded by its code, and links pointing to this document are cleared first
        ' on its lines and then on its header.
        If documentReferencedDocType <> 0 Then
            ' Inner keys of the tracking entry are used directly as document codes; the status
            ' strings are not read in this loop.
            For Each exportKey As Long In exportColumnStatus.Keys

                ' Each source is built from its code and loaded with Refresh. A failure stops the
                ' loop, and sources handled in earlier passes keep the changes already saved.
                Dim docMov As New DocumentoCbTable(_modelContext, exportKey, Nothing)
                If docMov.Refresh() = False Then
                    errorMessage = "Erro ao ler corpo do documento de origem!"
                    Return False
                End If

                ' The dictionary's string keys are not used, only its values. Nothing counts as an
                ' error, while an empty dictionary just means no lines are changed.
                Dim linesMov As Dictionary(Of String, DocumentoLnTable) = docMov.GetLines
                If IsNothing(linesMov) Then
                    errorMessage = "Erro ao ler corpo do documento de origem!"
                    Return False
                End If

                ' Only lines whose code field for the chosen column equals this document's Codigo
                ' are changed, so lines exported to another document keep their links. A matching
                ' line has its lock flag and export flag cleared and its code set to Nothing, and
                ' Save is passed those three column names.
                For Each ln As DocumentoLnTable In linesMov.Values
                    Select Case columnToCancel
                        ' Each Case repeats the same pattern with its own pair of fields. Adding a
                        ' new document type means adding a Case here and a matching one in the
                        ' header block below.
                        Case "Export_FT"
                            If ln.CodFT = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_FT = False
                                ln.CodFT = Nothing
                                If ln.Save("Export_FT", "CodFT", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_OP"
                            If ln.CodOP = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_OP = False
                                ln.CodOP = Nothing
                                If ln.Save("Export_OP", "CodOP", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_OPM"
                            If ln.CodOPM = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_OPM = False
                                ln.CodOPM = Nothing
                                If ln.Save("Export_OPM", "CodOPM", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_OPNC"
                            If ln.CodOPNC = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_OPNC = False
                                ln.CodOPNC = Nothing
                                If ln.Save("Export_OPNC", "CodOPNC", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_OPMT"
                            If ln.CodOPMT = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_OPMT = False
                                ln.CodOPMT = Nothing
                                If ln.Save("Export_OPMT", "CodOPMT", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_GRM"
                            If ln.CodGRM = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_GRM = False
                                ln.CodGRM = Nothing
                                If ln.Save("Export_GRM", "CodGRM", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_GT"
                            If ln.CodGT = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_GT = False
                                ln.CodGT = Nothing
                                If ln.Save("Export_GT", "CodGT", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_GTO"
                            If ln.CodGTO = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_GTO = False
                                ln.CodGTO = Nothing
                                If ln.Save("Export_GTO", "CodGTO", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_NTD"
                            If ln.CodNTD = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_NTD = False
                                ln.CodNTD = Nothing
                                If ln.Save("Export_NTD", "CodNTD", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_NTC"
                            If ln.CodNTC = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_NTC = False
                                ln.CodNTC = Nothing
                                If ln.Save("Export_NTC", "CodNTC", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_ORC"
                            If ln.CodORC = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_ORC = False
                                ln.CodORC = Nothing
                                If ln.Save("Export_ORC", "CodORC", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_VND"
                            If ln.CodVND = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_VND = False
                                ln.CodVND = Nothing
                                If ln.Save("Export_VND", "CodVND", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_DEV"
                            If ln.CodDEV = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_DEV = False
                                ln.CodDEV = Nothing
                                If ln.Save("Export_DEV", "CodDEV", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_EMP"
                            If ln.CodEMP = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_EMP = False
                                ln.CodEMP = Nothing
                                If ln.Save("Export_EMP", "CodEMP", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_ENC"
                            If ln.CodENC = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_ENC = False
                                ln.CodENC = Nothing
                                If ln.Save("Export_ENC", "CodENC", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        ' This Case uses Cod_NC, with an underscore, on both the line and the
                        ' header, unlike the other code fields.
                        Case "Export_NC"
                            If ln.Cod_NC = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_NC = False
                                ln.Cod_NC = Nothing
                                If ln.Save("Export_NC", "Cod_NC", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_NTCA"
                            If ln.CodNTCA = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_NTCA = False
                                ln.CodNTCA = Nothing
                                If ln.Save("Export_NTCA", "CodNTCA", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_FTA"
                            If ln.CodFTA = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_FTA = False
                                ln.CodFTA = Nothing
                                If ln.Save("Export_FTA", "CodFTA", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                        Case "Export_FR"
                            If ln.CodFR = documentoCb.Codigo Then
                                ln.BLOQUEIA_EXPORTACOES = False
                                ln.Export_FR = False
                                ln.CodFR = Nothing
                                If ln.Save("Export_FR", "CodFR", "BLOQUEIA_EXPORTACOES") = False Then
                                    errorMessage = "Erro ao gravar estado de exportação na linha de documento de origem!"
                                    Return False
                                End If
                            End If
                    End Select
                Next

                ' The header's lock flag is cleared for every source but saved only inside a
                ' matching Case. With an empty column name this change is never written.
                docMov.BLOQUEIA_EXPORTACOES = False
                Select Case columnToCancel
                    ' The header holds a list of codes. RemoveCodeFromList takes this document's
                    ' Codigo out of it, treating Nothing as empty text, and a result that trims to
                    ' nothing is stored as Nothing. The export flag is set False even when other
                    ' codes remain in the list.
                    Case "Export_FT"
                        docMov.Export_FT = False
                        docMov.CodFT = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodFT), "", docMov.CodFT),
                            documentoCb.Codigo)
                        docMov.CodFT = If(docMov.CodFT.Trim.Length > 0, docMov.CodFT, Nothing)
                        If docMov.Save("Export_FT", "CodFT", "BLOQUEIA_EXPORTACOES") = False Then
                            ' The header Cases use numbered messages #1 to #19, so the failing
                            ' column can be told from the text alone.
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #1!"
                            Return False
                        End If
                    Case "Export_OP"
                        docMov.Export_OP = False
                        docMov.CodOP = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodOP), "", docMov.CodOP),
                            documentoCb.Codigo)
                        docMov.CodOP = If(docMov.CodOP.Trim.Length > 0, docMov.CodOP, Nothing)
                        If docMov.Save("Export_OP", "CodOP", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #2!"
                            Return False
                        End If
                    Case "Export_OPM"
                        docMov.Export_OPM = False
                        docMov.CodOPM = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodOPM), "", docMov.CodOPM),
                            documentoCb.Codigo)
                        docMov.CodOPM = If(docMov.CodOPM.Trim.Length > 0, docMov.CodOPM, Nothing)
                        If docMov.Save("Export_OPM", "CodOPM", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #3!"
                            Return False
                        End If
                    Case "Export_OPNC"
                        docMov.Export_OPNC = False
                        docMov.CodOPNC = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodOPNC), "", docMov.CodOPNC),
                            documentoCb.Codigo)
                        docMov.CodOPNC = If(docMov.CodOPNC.Trim.Length > 0, docMov.CodOPNC, Nothing)
                        If docMov.Save("Export_OPNC", "CodOPNC", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #4!"
                            Return False
                        End If
                    Case "Export_OPMT"
                        docMov.Export_OPMT = False
                        docMov.CodOPMT = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodOPMT), "", docMov.CodOPMT),
                            documentoCb.Codigo)
                        docMov.CodOPMT = If(docMov.CodOPMT.Trim.Length > 0, docMov.CodOPMT, Nothing)
                        If docMov.Save("Export_OPMT", "CodOPMT", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #5!"
                            Return False
                        End If
                    Case "Export_GRM"
                        docMov.Export_GRM = False
                        docMov.CodGRM = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodGRM), "", docMov.CodGRM),
                            documentoCb.Codigo)
                        docMov.CodGRM = If(docMov.CodGRM.Trim.Length > 0, docMov.CodGRM, Nothing)
                        If docMov.Save("Export_GRM", "CodGRM", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #6!"
                            Return False
                        End If
                    Case "Export_GT"
                        docMov.Export_GT = False
                        docMov.CodGT = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodGT), "", docMov.CodGT),
                            documentoCb.Codigo)
                        docMov.CodGT = If(docMov.CodGT.Trim.Length > 0, docMov.CodGT, Nothing)
                        If docMov.Save("Export_GT", "CodGT", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #7!"
                            Return False
                        End If
                    Case "Export_GTO"
                        docMov.Export_GTO = False
                        docMov.CodGTO = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodGTO), "", docMov.CodGTO),
                            documentoCb.Codigo)
                        docMov.CodGTO = If(docMov.CodGTO.Trim.Length > 0, docMov.CodGTO, Nothing)
                        If docMov.Save("Export_GTO", "CodGTO", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #8!"
                            Return False
                        End If
                    Case "Export_NTD"
                        docMov.Export_NTD = False
                        docMov.CodNTD = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodNTD), "", docMov.CodNTD),
                            documentoCb.Codigo)
                        docMov.CodNTD = If(docMov.CodNTD.Trim.Length > 0, docMov.CodNTD, Nothing)
                        If docMov.Save("Export_NTD", "CodNTD", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #9!"
                            Return False
                        End If
                    Case "Export_NTC"
                        docMov.Export_NTC = False
                        docMov.CodNTC = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodNTC), "", docMov.CodNTC),
                            documentoCb.Codigo)
                        docMov.CodNTC = If(docMov.CodNTC.Trim.Length > 0, docMov.CodNTC, Nothing)
                        If docMov.Save("Export_NTC", "CodNTC", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #10!"
                            Return False
                        End If
                    Case "Export_ORC"
                        docMov.Export_ORC = False
                        docMov.CodOrc = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodOrc), "", docMov.CodOrc),
                            documentoCb.Codigo)
                        docMov.CodOrc = If(docMov.CodOrc.Trim.Length > 0, docMov.CodOrc, Nothing)
                        If docMov.Save("Export_ORC", "CodORC", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #11!"
                            Return False
                        End If
                    Case "Export_VND"
                        docMov.Export_VND = False
                        docMov.CodVND = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodVND), "", docMov.CodVND),
                            documentoCb.Codigo)
                        docMov.CodVND = If(docMov.CodVND.Trim.Length > 0, docMov.CodVND, Nothing)
                        If docMov.Save("Export_VND", "CodVND", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #12!"
                            Return False
                        End If
                    Case "Export_DEV"
                        docMov.Export_DEV = False
                        docMov.CodDEV = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodDEV), "", docMov.CodDEV),
                            documentoCb.Codigo)
                        docMov.CodDEV = If(docMov.CodDEV.Trim.Length > 0, docMov.CodDEV, Nothing)
                        If docMov.Save("Export_DEV", "CodDEV", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #13!"
                            Return False
                        End If
                    Case "Export_EMP"
                        docMov.Export_EMP = False
                        docMov.CodEMP = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodEMP), "", docMov.CodEMP),
                            documentoCb.Codigo)
                        docMov.CodEMP = If(docMov.CodEMP.Trim.Length > 0, docMov.CodEMP, Nothing)
                        If docMov.Save("Export_EMP", "CodEMP", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #14!"
                            Return False
                        End If
                    Case "Export_ENC"
                        docMov.Export_ENC = False
                        docMov.CodENC = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodENC), "", docMov.CodENC),
                            documentoCb.Codigo)
                        docMov.CodENC = If(docMov.CodENC.Trim.Length > 0, docMov.CodENC, Nothing)
                        If docMov.Save("Export_ENC", "CodENC", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #15!"
                            Return False
                        End If
                    Case "Export_NC"
                        docMov.Export_NC = False
                        docMov.Cod_NC = Documentos.RemoveCodeFromList(If(IsNothing(docMov.Cod_NC), "", docMov.Cod_NC),
                            documentoCb.Codigo)
                        docMov.Cod_NC = If(docMov.Cod_NC.Trim.Length > 0, docMov.Cod_NC, Nothing)
                        If docMov.Save("Export_NC", "Cod_NC", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #16!"
                            Return False
                        End If
                    Case "Export_NTCA"
                        docMov.Export_NTCA = False
                        docMov.CodNTCA = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodNTCA), "", docMov.CodNTCA),
                            documentoCb.Codigo)
                        docMov.CodNTCA = If(docMov.CodNTCA.Trim.Length > 0, docMov.CodNTCA, Nothing)
                        If docMov.Save("Export_NTCA", "CodNTCA", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #17!"
                            Return False
                        End If
                    Case "Export_FTA"
                        docMov.Export_FTA = False
                        docMov.CodFTA = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodFTA), "", docMov.CodFTA),
                            documentoCb.Codigo)
                        docMov.CodFTA = If(docMov.CodFTA.Trim.Length > 0, docMov.CodFTA, Nothing)
                        If docMov.Save("Export_FTA", "CodFTA", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #18!"
                            Return False
                        End If
                    ' Export_FR is the last Case; a type mapped to a column not listed here would
                    ' pass without any change to the header.
                    Case "Export_FR"
                        docMov.Export_FR = False
                        docMov.CodFR = Documentos.RemoveCodeFromList(If(IsNothing(docMov.CodFR), "", docMov.CodFR),
                            documentoCb.Codigo)
                        docMov.CodFR = If(docMov.CodFR.Trim.Length > 0, docMov.CodFR, Nothing)
                        If docMov.Save("Export_FR", "CodFR", "BLOQUEIA_EXPORTACOES") = False Then
                            errorMessage = "Erro ao gravar estado de exportação do documento de origem #19!"
                            Return False
                        End If
                End Select
            Next
        End If

        ' The export table is updated last, after every source has been released: DocumentDelete
        ' for delete True, DocumentCancel otherwise, each given the current user label text. A
        ' failure here returns False after all earlier saves have already been made.
        If delete = True Then
            If Not tableExport.DocumentDelete(documentoCb, Principal.lblUser.Text) Then
                errorMessage = "Ocorreu um erro ao sinalizar o documento na tabela de exportaçoes!"
                Return False
            End If
        Else
            If Not tableExport.DocumentCancel(documentoCb, Principal.lblUser.Text) Then
                errorMessage = "Ocorreu um erro ao sinalizar o documento na tabela de exportaçoes!"
                Return False
            End If
        End If

        ' True is reached only after the export table update succeeds; every other path in the
        ' method returns False.
        Return True

    End Function

End Class
