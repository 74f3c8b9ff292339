' Copies export tracking data from issued documents to their final-document records, and sets the
' execution flags of work lines once a document is issued. Both functions follow the same pattern:
' refresh or load a record, copy selected fields, then save only the named columns. Each returns
' False at the first failed refresh, missing line dictionary or failed save. The NCA routine works
' through three layers in order: the source document, the NCA document, and each document
' referenced by an NCA line's CodFTA. Saves made before a failure are not reverted by this code.
Imports Brirobex.Model
Partial Public Class DocumentosController

    ''' <summary>
    ''' Returns True only when every header and line has been copied and saved for the source
    ''' document, the NCA document and each document referenced by the NCA lines. documentoCbNCA is
    ''' refreshed before any write, so a failed reload of it stops the method before the source
    ''' document's final record is touched.
    ''' </summary>
    Private Function EmitirDocumentoNCAUpdateDocFinalExportInfo(documentoCb As DocumentoCbTable, documentoCbNCA As DocumentoCbTable) As Boolean
        If documentoCb.Refresh() = False Then
            Return False
        End If

        Dim documentoLnList = documentoCb.GetLines()
        If IsNothing(documentoLnList) = True Then
            Return False
        End If

        If documentoCbNCA.Refresh() = False Then
            Return False
        End If

        ' The final record is reached through the source document and must be refreshed itself
        ' before its fields are overwritten and saved.
        Dim docFinalCb As DocFinalCbTable = documentoCb.GetDocFinalCb()
        If docFinalCb.Refresh() = False Then
            Return False
        End If

        Dim docFinalLnList = docFinalCb.GetLines()
        If IsNothing(docFinalLnList) = True Then
            Return False
        End If

        docFinalCb.Export_FT = documentoCb.Export_FT
        docFinalCb.CodFT = documentoCb.CodFT

        docFinalCb.Export_FTA = documentoCb.Export_FTA
        docFinalCb.CodFTA = documentoCb.CodFTA

        docFinalCb.Export_NTCA = documentoCb.Export_NTCA
        docFinalCb.CodNTCA = documentoCb.CodNTCA

        docFinalCb.DownPaymentHeaderID = documentoCb.DownPaymentHeaderID
        docFinalCb.DownPaymentHeaderCode = documentoCb.DownPaymentHeaderCode
        docFinalCb.DownPaymentBodyID = documentoCb.DownPaymentBodyID

        ' Passing column names limits the save to these nine fields, so the final header's other
        ' columns keep their stored values.
        If docFinalCb.Save("Export_FT", "CodFT", "Export_FTA", "CodFTA", "Export_NTCA", "CodNTCA", "DownPaymentHeaderID", "DownPaymentHeaderCode", "DownPaymentBodyID") = False Then
            Return False
        End If

        ' Lines are paired by position, not by key: the final line at index i receives the values
        ' of source line i. Both dictionaries must therefore enumerate in matching order, and the
        ' final list needs at least as many entries as the source list, or ElementAt throws.
        For index = 0 To documentoLnList.Count - 1
            docFinalLnList.ElementAt(index).Value.Export_FT = documentoLnList.ElementAt(index).Value.Export_FT
            docFinalLnList.ElementAt(index).Value.CodFT = documentoLnList.ElementAt(index).Value.CodFT

            docFinalLnList.ElementAt(index).Value.Export_FTA = documentoLnList.ElementAt(index).Value.Export_FTA
            docFinalLnList.ElementAt(index).Value.CodFTA = documentoLnList.ElementAt(index).Value.CodFTA

            docFinalLnList.ElementAt(index).Value.Export_NTCA = documentoLnList.ElementAt(index).Value.Export_NTCA
            docFinalLnList.ElementAt(index).Value.CodNTCA = documentoLnList.ElementAt(index).Value.CodNTCA

            If docFinalLnList.ElementAt(index).Value.Save("Export_FT", "CodFT", "Export_FTA", "CodFTA", "Export_NTCA", "CodNTCA") = False Then
                Return False
            End If
        Next

        'NCA

        Dim documentoLnListNCA = documentoCbNCA.GetLines()
        If IsNothing(documentoLnListNCA) = True Then
            Return False
        End If


        Dim docFinalCbNCA As DocFinalCbTable = documentoCbNCA.GetDocFinalCb()
        If docFinalCbNCA.Refresh() = False Then
            Return False
        End If

        Dim docFinalLnListNCA = docFinalCbNCA.GetLines()
        If IsNothing(docFinalLnListNCA) = True Then
            Return False
        End If

        docFinalCbNCA.Export_FT = documentoCbNCA.Export_FT
        docFinalCbNCA.CodFT = documentoCbNCA.CodFT

        docFinalCbNCA.Export_FTA = documentoCbNCA.Export_FTA
        docFinalCbNCA.CodFTA = documentoCbNCA.CodFTA

        docFinalCbNCA.Export_NTCA = documentoCbNCA.Export_NTCA
        docFinalCbNCA.CodNTCA = documentoCbNCA.CodNTCA


        ' Of the down-payment fields, only DownPaymentBodyID is carried to the NCA final header;
        ' its header ID and code keep their stored values.
        docFinalCbNCA.DownPaymentBodyID = documentoCbNCA.DownPaymentBodyID

        If docFinalCbNCA.Save("Export_FT", "CodFT", "Export_FTA", "CodFTA", "Export_NTCA", "CodNTCA",
                              "DownPaymentBodyID") = False Then
            Return False
        End If

        ' Each NCA line is handled in full before the next one. Its final line is saved first,
        ' then the document named by its CodFTA is loaded and synchronised.
        For index = 0 To documentoLnListNCA.Count - 1
            docFinalLnListNCA.ElementAt(index).Value.Export_FT = documentoLnListNCA.ElementAt(index).Value.Export_FT
            docFinalLnListNCA.ElementAt(index).Value.CodFT = documentoLnListNCA.ElementAt(index).Value.CodFT

            docFinalLnListNCA.ElementAt(index).Value.Export_FTA = documentoLnListNCA.ElementAt(index).Value.Export_FTA
            docFinalLnListNCA.ElementAt(index).Value.CodFTA = documentoLnListNCA.ElementAt(index).Value.CodFTA

            docFinalLnListNCA.ElementAt(index).Value.Export_NTCA = documentoLnListNCA.ElementAt(index).Value.Export_NTCA
            docFinalLnListNCA.ElementAt(index).Value.CodNTCA = documentoLnListNCA.ElementAt(index).Value.CodNTCA

            If docFinalLnListNCA.ElementAt(index).Value.Save("Export_FT", "CodFT", "Export_FTA", "CodFTA", "Export_NTCA", "CodNTCA") = False Then
                Return False
            End If

            ' The CodFTA just copied from the NCA line identifies the document to load next. A
            ' missing or whitespace-only code ends the whole method with False, even after earlier
            ' lines were saved.
            If IsNothing(docFinalLnListNCA.ElementAt(index).Value.CodFTA) = True Then Return False
            If docFinalLnListNCA.ElementAt(index).Value.CodFTA.Trim().Length = 0 Then Return False

            ' Builds the referenced document from its code and the shared _modelContext, and
            ' Refresh then loads it. When several NCA lines carry the same CodFTA, that document
            ' and its final record are reloaded and saved again for each of them.
            Dim documentoNFCb As New DocumentoCbTable(_modelContext, Nothing, docFinalLnListNCA.ElementAt(index).Value.CodFTA)
            If documentoNFCb.Refresh() = False Then Return False

            Dim documentoNFLnList = documentoNFCb.GetLines()
            If IsNothing(documentoNFLnList) = True Then Return False

            Dim docFinalNFCb As DocFinalCbTable = documentoNFCb.GetDocFinalCb()
            If docFinalNFCb.Refresh() = False Then Return False

            Dim docFinalNFLnList = docFinalNFCb.GetLines()
            If IsNothing(docFinalNFLnList) = True Then Return False

            docFinalNFCb.Export_FT = documentoNFCb.Export_FT
            docFinalNFCb.CodFT = documentoNFCb.CodFT

            docFinalNFCb.Export_FTA = documentoNFCb.Export_FTA
            docFinalNFCb.CodFTA = documentoNFCb.CodFTA

            docFinalNFCb.Export_NTCA = documentoNFCb.Export_NTCA
            docFinalNFCb.CodNTCA = documentoNFCb.CodNTCA


            ' Down-payment fields are not copied at this level, so the referenced final header
            ' receives only the six export columns.
            If docFinalNFCb.Save("Export_FT", "CodFT", "Export_FTA", "CodFTA", "Export_NTCA", "CodNTCA") = False Then
                Return False
            End If

            ' Uses the same positional pairing as above: final line i takes the values of
            ' referenced document line i.
            For indice = 0 To documentoNFLnList.Count - 1
                docFinalNFLnList.ElementAt(indice).Value.Export_FT = documentoNFLnList.ElementAt(indice).Value.Export_FT
                docFinalNFLnList.ElementAt(indice).Value.CodFT = documentoNFLnList.ElementAt(indice).Value.CodFT

                docFinalNFLnList.ElementAt(indice).Value.Export_FTA = documentoNFLnList.ElementAt(indice).Value.Export_FTA
                docFinalNFLnList.ElementAt(indice).Value.CodFTA = documentoNFLnList.ElementAt(indice).Value.CodFTA

                docFinalNFLnList.ElementAt(indice).Value.Export_NTCA = documentoNFLnList.ElementAt(indice).Value.Export_NTCA
                docFinalNFLnList.ElementAt(indice).Value.CodNTCA = documentoNFLnList.ElementAt(indice).Value.CodNTCA


                If docFinalNFLnList.ElementAt(indice).Value.Save("Export_FT", "CodFT", "Export_FTA", "CodFTA", "Export_NTCA", "CodNTCA") = False Then
                    Return False
                End If

            Next
        Next

        Return True


    End Function


    ''' <summary>
    ''' Links the work records to the issued document code and marks every work line at all three
    ''' levels as not executing, with Pronto set from the document type. Any exception, including
    ''' one thrown from a Save or Refresh, is caught and reported as False.
    ''' </summary>
    Private Function _EmitirDocumentoUpdateWorks(documentCode As String, documentoWorkCb As DocumentoWorkCbTable, documentoWorkLnList As Dictionary(Of String, DocumentoWorkLnTable), documentoWorkLn2List As Dictionary(Of String, DocumentoWorkLn2Table), documentoWorkLn3List As Dictionary(Of String, DocumentoWorkLn3Table)) As Boolean

        Try
            ' The work header is optional; when present, only its CodDocumento column is written.
            If Not IsNothing(documentoWorkCb) Then
                documentoWorkCb.CodDocumento = documentCode
                If documentoWorkCb.Save("CodDocumento") = False Then Return False
            End If

            Dim documentoCb As DocumentoCbTable = Nothing

            If Not IsNothing(documentoWorkLnList) AndAlso documentoWorkLnList.Count > 0 Then
                ' The document whose type drives the flags is taken from the first work line, and
                ' all three loops read Tipo_Doc from this one record. It is assigned only when
                ' this first dictionary has entries, so level-2 or level-3 lines without level-1
                ' lines reach the Catch through a null reference and yield False.
                documentoCb = documentoWorkLnList.Values.First.GetDocumentoCb()
                If documentoCb.Refresh = False Then Return False

                For Each WorkLn In documentoWorkLnList.Values
                    ' Tipo_Doc 3, 4 or 6 leaves the line not ready (Pronto False); any other value
                    ' marks it ready. For example, Tipo_Doc 4 makes IsGuiaTransporte and so
                    ' IsCriaWork True, giving Pronto False, while Tipo_Doc 1 gives Pronto True.
                    ' Executing is cleared in both branches.
                    Dim IsEncomendaCliente As Boolean? = (documentoCb.Tipo_Doc = 3)
                    Dim IsGuiaTransporte As Boolean? = (documentoCb.Tipo_Doc = 4)
                    Dim IsEncomendaFornecedor As Boolean? = IsEncomendaCliente OrElse IsGuiaTransporte
                    Dim IsGuia As Boolean? = (documentoCb.Tipo_Doc = 6)
                    Dim IsCriaWork As Boolean? = IsEncomendaFornecedor OrElse IsGuia

                    If IsCriaWork Then
                        WorkLn.Executing = False
                        WorkLn.Pronto = False
                    Else
                        WorkLn.Executing = False
                        WorkLn.Pronto = True
                    End If

                    If WorkLn.Save("Executing", "Pronto") = False Then
                        Return False
                    End If
                Next
            End If

            ' Level-2 lines follow the same type rule and save only Executing and Pronto; a
            ' missing dictionary is skipped, and an empty one saves nothing.
            If Not IsNothing(documentoWorkLn2List) Then
                For Each WorkLn In documentoWorkLn2List.Values
                    Dim IsEncomendaCliente As Boolean? = (documentoCb.Tipo_Doc = 3)
                    Dim IsGuiaTransporte As Boolean? = (documentoCb.Tipo_Doc = 4)
                    Dim IsEncomendaFornecedor As Boolean? = IsEncomendaCliente OrElse IsGuiaTransporte
                    Dim IsGuia As Boolean? = (documentoCb.Tipo_Doc = 6)
                    Dim IsCriaWork As Boolean? = IsEncomendaFornecedor OrElse IsGuia

                    If IsCriaWork Then
                        WorkLn.Executing = False
                        WorkLn.Pronto = False
                    Else
                        WorkLn.Executing = False
                        WorkLn.Pronto = True
                    End If

                    If WorkLn.Save("Executing", "Pronto") = False Then
                        Return False
                    End If
                Next
            End If

            ' Level-3 lines get the same treatment; a failed save returns False and leaves the
            ' saves from earlier levels in place.
            If Not IsNothing(documentoWorkLn3List) Then
                For Each WorkLn In documentoWorkLn3List.Values
                    Dim IsEncomendaCliente As Boolean? = (documentoCb.Tipo_Doc = 3)
                    Dim IsGuiaTransporte As Boolean? = (documentoCb.Tipo_Doc = 4)
                    Dim IsEncomendaFornecedor As Boolean? = IsEncomendaCliente OrElse IsGuiaTransporte
                    Dim IsGuia As Boolean? = (documentoCb.Tipo_Doc = 6)
                    Dim IsCriaWork As Boolean? = IsEncomendaFornecedor OrElse IsGuia

                    If IsCriaWork Then
                        WorkLn.Executing = False
                        WorkLn.Pronto = False
                    Else
                        WorkLn.Executing = False
                        WorkLn.Pronto = True
                    End If

                    If WorkLn.Save("Executing", "Pronto") = False Then
                        Return False
                    End If
                Next
            End If

        Catch ex As Exception
            ' Saves made before the exception are kept; the caller only learns that the update did
            ' not complete.
            Return False
        End Try

        Return True

    End Function


End Class
