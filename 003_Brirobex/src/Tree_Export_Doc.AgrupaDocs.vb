' Merges selected document lines from several documents into one target document, which is the one
' with the highest header ID among those lines. The lines are read in the order of their origin
' chain and renumbered 1..n on the target. Their export-tracking rows, source lines and export
' headers are repointed to the target, and work-header lines are reattached to the target's work
' header. LineOrder is then rebuilt from line IDs, and source headers left with no lines are
' deleted after their images and Documento_B rows move to the target. Every database call goes
' through _modelContext, and its success flag is checked after each call.
Imports System.Data.SqlClient
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class Tree_Export_Doc
    Inherits Office2007Form

#Region "Methods"

    ''' <summary>
    ''' Returns -1 with exception set on any failure, 0 when none of the selected lines exist, and 1
    ''' on success. It reads _dataToExport as document code → list of line IDs. The steps must run
    ''' in this order: the count, reload and LineOrder steps find the target's lines through Codigo
    ''' = lLastDocID, which only holds after the first loop has moved them.
    ''' </summary>
    Private Function AgrupaDocs(Optional ByRef exception As System.Exception = Nothing) As Integer

        ' Cleared first so callers see Nothing on the 0 and 1 return paths.
        exception = Nothing


        ' Flattens the line IDs of every _dataToExport entry into one list. The dictionary keys
        ' (document codes) are used again only by the work-header and header-deletion steps near
        ' the end.
        Dim aAllDocs As New List(Of Long)
        For Each voDocsList As KeyValuePair(Of String, List(Of Long)) In _dataToExport
            For Each vlDocId As Long In voDocsList.Value
                aAllDocs.Add(vlDocId)
            Next
        Next


        ' Builds the comma-separated list for the IN clause. For example, line IDs 101, 102 and
        ' 205 give "101,102,205".
        Dim sWhereIN As String = String.Join(",", aAllDocs.ConvertAll(Of String)(Function(l As Long) l.ToString()).ToArray)

        Dim sSQL As String = String.Empty

        sSQL += "SELECT" + vbNewLine

        ' Each result row is one selected line with its header data. Through de1 it also carries
        ' the export row that produced the line: SId/SCode for the source document and
        ' SLineID/SLineCode for the source line. These columns are null when the line has no
        ' export row.
        sSQL += "    dcb.Codigo_Auto AS DocID" + vbNewLine
        sSQL += "    , dcb.Codigo AS DocCode" + vbNewLine
        sSQL += "    , dcb.Tipo_Doc AS DocTypeID" + vbNewLine
        sSQL += "    , dln.Codigo_Auto AS DocLineID" + vbNewLine
        sSQL += "    , dln.Linha AS DocLineCode" + vbNewLine
        sSQL += "    , de1.SId AS SID" + vbNewLine
        sSQL += "    , de1.SCode AS SCode" + vbNewLine
        sSQL += "    , de1.SLineID AS SLineID" + vbNewLine
        sSQL += "    , de1.SLineCode AS SLineCode" + vbNewLine

        sSQL += "FROM Documento_Ln dln" + vbNewLine
        sSQL += "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" + vbNewLine
        sSQL += "LEFT OUTER JOIN DocumentExport de1 ON dln.Codigo_Auto = de1.DLineId" + vbNewLine
        ' de2 to de4 walk up to three further steps back along the origin chain. Each one joins
        ' the export row whose destination line is the previous level's source line. They are read
        ' only by the ORDER BY below.
        sSQL += "LEFT OUTER JOIN DocumentExport de2 ON de1.SLineID = de2.DLineId" + vbNewLine
        sSQL += "LEFT OUTER JOIN DocumentExport de3 ON de2.SLineID = de3.DLineId" + vbNewLine
        sSQL += "LEFT OUTER JOIN DocumentExport de4 ON de3.SLineID = de4.DLineId" + vbNewLine
        sSQL += "WHERE" + vbNewLine
        sSQL += "    dln.Codigo_Auto IN (" + vbNewLine
        sSQL += sWhereIN + vbNewLine
        sSQL += ")" + vbNewLine

        sSQL += "ORDER BY" + vbNewLine
        ' Sorts by the issued date and line code of the deepest ancestor found, up to four levels
        ' back, falling back level by level to the line's own header date and line number. Each
        ' later pair of keys starts one level nearer, so ties at a deep ancestor are broken by the
        ' next nearer one. Lines from the same origin therefore end up next to each other.
        ' Example: with de1 and de2 but no de3, the first pairs use de2 values, then de1, then the
        ' line's own.
        sSQL += "    CASE WHEN de4.SIssuedDate IS NULL THEN CASE WHEN de3.SIssuedDate IS NULL THEN CASE WHEN de2.SIssuedDate IS NULL THEN CASE WHEN de1.SIssuedDate IS NULL THEN dcb.DataEmissao ELSE de1.SIssuedDate END ELSE de2.SIssuedDate END ELSE de3.SIssuedDate END ELSE de4.SIssuedDate END" + vbNewLine
        sSQL += "    , CASE WHEN de4.SLineCode IS NULL THEN CASE WHEN de3.SLineCode IS NULL THEN CASE WHEN de2.SLineCode IS NULL THEN CASE WHEN de1.SLineCode IS NULL THEN dln.Linha ELSE de1.SLineCode END ELSE de2.SLineCode END ELSE de3.SLineCode END ELSE de4.SLineCode END" + vbNewLine
        sSQL += "    , CASE WHEN de3.SIssuedDate IS NULL THEN CASE WHEN de2.SIssuedDate IS NULL THEN CASE WHEN de1.SIssuedDate IS NULL THEN dcb.DataEmissao ELSE de1.SIssuedDate END ELSE de2.SIssuedDate END ELSE de3.SIssuedDate END" + vbNewLine
        sSQL += "    , CASE WHEN de3.SLineCode IS NULL THEN CASE WHEN de2.SLineCode IS NULL THEN CASE WHEN de1.SLineCode IS NULL THEN dln.Linha ELSE de1.SLineCode END ELSE de2.SLineCode END ELSE de3.SLineCode END" + vbNewLine
        sSQL += "    , CASE WHEN de2.SIssuedDate IS NULL THEN CASE WHEN de1.SIssuedDate IS NULL THEN dcb.DataEmissao ELSE de1.SIssuedDate END ELSE de2.SIssuedDate END" + vbNewLine
        sSQL += "    , CASE WHEN de2.SLineCode IS NULL THEN CASE WHEN de1.SLineCode IS NULL THEN dln.Linha ELSE de1.SLineCode END ELSE de2.SLineCode END" + vbNewLine
        sSQL += "    , CASE WHEN de1.SIssuedDate IS NULL THEN dcb.DataEmissao ELSE de1.SIssuedDate END" + vbNewLine
        sSQL += "    , CASE WHEN de1.SLineCode IS NULL THEN dln.Linha ELSE de1.SLineCode END" + vbNewLine
        sSQL += "    , dcb.DataEmissao" + vbNewLine
        sSQL += "    , dln.Linha" + vbNewLine


        ' The first query takes no parameters because the line IDs are written straight into the
        ' SQL.
        Dim oDocsParameters As Dictionary(Of SqlParameter, Object) = Nothing

        Dim lBoolean As Boolean = False

        Dim oDataTable As DataTable = Nothing

        ' lBoolean is reset before each _modelContext call in this method and read afterwards as
        ' that call's success flag.
        oDataTable = _modelContext.ExecuteReader(sSQL, oDocsParameters, lBoolean)

        ' Failure returns -1 with the context's last exception, which is also logged. A missing
        ' table also returns -1, and an empty one returns 0 before anything is changed.
        If lBoolean = False Then
            exception = _modelContext.LastException
            _modelContext.LogException(_modelContext.LastException)
            Return -1
        Else
            If IsNothing(oDataTable) = True Then
                exception = New System.Exception("Erro ao obter informação dos documentos a agrupar!")
                Return -1
            Else
                If oDataTable.Rows.Count = 0 Then
                    Return 0
                Else
                End If
            End If
        End If


        ' The target is the highest DocID among the selected lines, and its code becomes the code
        ' of every moved line. Example: lines from DocIDs 310, 325 and 318 all end up in 325.
        ' Starting from row 0 means a single selected document is simply its own target.
        Dim lLastDocID As Long = CType(oDataTable.Rows(0)("DocID"), Long)
        Dim sLastDocCode As String = CType(oDataTable.Rows(0)("DocCode"), String)


        For Each oRow As DataRow In oDataTable.Rows
            ' The comparison between the Object column value and the Long is resolved by late
            ' binding.
            If oRow("DocID") > lLastDocID Then
                lLastDocID = oRow("DocID")
                sLastDocCode = oRow("DocCode")
            End If
        Next


        ' The document-code column of Documento_Ln depends on document type. Only the first row's
        ' type is looked up, so the same column name is written for every row below. An empty name
        ' aborts before any update.
        Dim sCodFieldName As String = Me.GetFieldNameByDocumentType(CType(oDataTable.Rows(0)("DocTypeID"), Integer), "Cod")

        If sCodFieldName = String.Empty Then
            exception = New System.Exception("Erro ao obter campo de exportação da tabela de linhas de documentos!")
            Return -1
        End If


        Dim oLinesCount As Object = Nothing

        ' Next line number on the target. It starts at 1 and is incremented once per row, so moved
        ' lines get 1..n in the ORDER BY sequence.
        Dim iNewLineCode As Integer = 1


        For Each oRow As DataRow In oDataTable.Rows

            ' Counts active export rows from this line's source line. More than one means the
            ' source line gave rise to several destination lines, and the merge stops with a
            ' message asking the user to fix this in the tracking screen. The same count is
            ' checked again before the export row is updated.
            sSQL = "SELECT COUNT(*) AS Cnt FROM DocumentExport WHERE IsActive = 1 AND IsDeleted = 0 AND SLineId = @SLineId"

            oDocsParameters = New Dictionary(Of SqlParameter, Object)
            oDocsParameters.Add(New SqlParameter("@SLineId", SqlDbType.BigInt), oRow("SLineID"))

            lBoolean = False

            oLinesCount = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

            If lBoolean = False Then
                exception = _modelContext.LastException
                _modelContext.LogException(_modelContext.LastException)
                Return -1
            Else
                If IsNumeric(oLinesCount) = False Then
                    exception = New System.Exception("Erro ao obter contagem de registos na tabela de exportações!")
                    Return -1
                Else
                    If oLinesCount > 1 Then
                        exception = New System.Exception("A linha " & oRow("SLineCode") & " do Documento " & oRow("SCode") & " origina mais que uma linha." & vbNewLine & "Verifique em <Rastrear Documentos> e ajuste para que fique numa só linha!")
                        Return -1
                    End If
                End If
            End If


            sSQL = String.Empty
            ' Moves the line onto the target by setting its header, its new line number and the
            ' target's code. LineOrder is cleared because it is rebuilt for all target lines at
            ' the end.
            sSQL += "UPDATE Documento_Ln SET" + vbNewLine
            sSQL += "    Codigo = @LastDocumentID" + vbNewLine
            sSQL += "    , Linha = @LineCode" + vbNewLine
            sSQL += "    , LineOrder = NULL" + vbNewLine
            sSQL += "    , " + sCodFieldName + "= @LastDocumentCode" + vbNewLine
            sSQL += "WHERE" + vbNewLine
            sSQL += "    Codigo_Auto = @DocLineID" + vbNewLine

            oDocsParameters = New Dictionary(Of SqlParameter, Object)
            oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
            oDocsParameters.Add(New SqlParameter("@LineCode", SqlDbType.Int), iNewLineCode)
            oDocsParameters.Add(New SqlParameter("@LastDocumentCode", SqlDbType.VarChar, 20), sLastDocCode)
            oDocsParameters.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), oRow("DocLineID"))

            lBoolean = False

            _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

            If lBoolean = False Then
                exception = _modelContext.LastException
                _modelContext.LogException(_modelContext.LastException)
                Return -1
            End If


            sSQL = String.Empty
            ' Writes the target's document code into the source line, addressed by Codigo_Auto =
            ' SLineID, so the origin line refers to the merged document.
            sSQL += "UPDATE Documento_Ln SET" + vbNewLine
            sSQL += "    " + sCodFieldName + "= @LastDocumentCode" + vbNewLine
            sSQL += "WHERE" + vbNewLine
            sSQL += "    Codigo_Auto = @DocLineID" + vbNewLine

            oDocsParameters = New Dictionary(Of SqlParameter, Object)
            oDocsParameters.Add(New SqlParameter("@LastDocumentCode", SqlDbType.VarChar, 20), sLastDocCode)
            oDocsParameters.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), oRow("SLineID"))

            lBoolean = False

            _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

            If lBoolean = False Then
                exception = _modelContext.LastException
                _modelContext.LogException(_modelContext.LastException)
                Return -1
            End If


            ' Looks for the ParentId to give this line's export row. It takes the most recent
            ' active line-level export row from the same source document that already points at
            ' the target. ISNULL turns a null ParentId into 0.
            sSQL = "SELECT TOP 1 ISNULL(ParentId, 0) FROM DocumentExport WHERE IsActive = 1 AND IsDeleted = 0 AND SLineId IS NOT NULL AND SId = @SID AND DId = @LastDocumentID ORDER BY Id DESC"

            oDocsParameters = New Dictionary(Of SqlParameter, Object)
            oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
            oDocsParameters.Add(New SqlParameter("@SID", SqlDbType.BigInt), oRow("SID"))

            lBoolean = False

            Dim iParentID As Long = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

            If lBoolean = False Then
                exception = _modelContext.LastException
                _modelContext.LogException(_modelContext.LastException)
                Return -1
            Else
                ' When no parent is found for the target, falls back to the most recent line-level
                ' export row from the same source document, whatever its destination.
                If iParentID = 0 Then

                    sSQL = "SELECT TOP 1 ISNULL(ParentId, 0) FROM DocumentExport WHERE IsActive = 1 AND IsDeleted = 0 AND SLineId IS NOT NULL AND SId = @SID ORDER BY Id DESC"

                    oDocsParameters = New Dictionary(Of SqlParameter, Object)
                    oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
                    oDocsParameters.Add(New SqlParameter("@SID", SqlDbType.BigInt), oRow("SID"))

                    lBoolean = False

                    iParentID = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

                    If lBoolean = False Then
                        exception = _modelContext.LastException
                        _modelContext.LogException(_modelContext.LastException)
                        Return -1
                    End If
                End If
            End If


            ' A zero parent while the source line has export rows means there is no export header
            ' to attach to. The merge stops with a message naming both the source line and the
            ' destination line.
            If iParentID = 0 And oLinesCount > 0 Then
                exception = New System.Exception("A linha " & oRow("SLineCode") & " do Documento " & oRow("SCode") & " | " & oRow("DocLineCode") & " do Documento " & oRow("DocCode") & " não tem cabeçalho de exportação!")
                Return -1
            End If


            sSQL = String.Empty
            ' Repoints this line's export row, matched by source and destination line, to the
            ' target document, code and new line number. ParentId is written only when positive,
            ' so a zero leaves the stored value unchanged.
            sSQL += "UPDATE DocumentExport SET" + vbNewLine

            If iParentID > 0 Then
                sSQL += "    ParentId = @ParentID, " + vbNewLine
            Else
            End If

            sSQL += "    DId = @LastDocumentID" + vbNewLine
            sSQL += "    , DCode = @LastDocumentCode" + vbNewLine
            sSQL += "    , DLineCode = @LineCode" + vbNewLine
            sSQL += "WHERE" + vbNewLine
            sSQL += "    IsActive = 1" + vbNewLine
            sSQL += "    AND IsDeleted = 0" + vbNewLine
            sSQL += "    AND SLineId = @SLineID" + vbNewLine
            sSQL += "    AND DLineId = @DocLineID" + vbNewLine

            oDocsParameters = New Dictionary(Of SqlParameter, Object)

            ' @ParentID is added whenever iParentID is numeric. The statement refers to it only
            ' when the ParentId clause was appended above.
            If IsNumeric(iParentID) Then
                oDocsParameters.Add(New SqlParameter("@ParentID", SqlDbType.BigInt), iParentID)
            End If

            oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
            oDocsParameters.Add(New SqlParameter("@LastDocumentCode", SqlDbType.VarChar, 20), sLastDocCode)
            oDocsParameters.Add(New SqlParameter("@LineCode", SqlDbType.Int), iNewLineCode)

            oDocsParameters.Add(New SqlParameter("@SLineID", SqlDbType.BigInt), oRow("SLineID"))
            oDocsParameters.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), oRow("DocLineID"))

            lBoolean = False

            _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

            If lBoolean = False Then
                exception = _modelContext.LastException
                _modelContext.LogException(_modelContext.LastException)
                Return -1
            End If


            ' Purges inactive or deleted line-level export rows between this source document and
            ' the line's original document. It uses the row's own DocID, not the target.
            sSQL = "DELETE DocumentExport WHERE (IsActive = 0 OR IsDeleted = 1) AND SLineId IS NOT NULL AND DLineId IS NOT NULL AND SId = @SID AND DId = @DocID"

            oDocsParameters = New Dictionary(Of SqlParameter, Object)
            oDocsParameters.Add(New SqlParameter("@SID", SqlDbType.BigInt), oRow("SID"))
            oDocsParameters.Add(New SqlParameter("@DocID", SqlDbType.BigInt), oRow("DocID"))

            lBoolean = False

            _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

            If lBoolean = False Then
                exception = _modelContext.LastException
                _modelContext.LogException(_modelContext.LastException)
                Return -1
            End If


            ' Advances per row even though the row's export data may be missing, which keeps the
            ' numbering contiguous.
            iNewLineCode = iNewLineCode + 1

        Next


        ' Keys have the form "SID-DocID", for example "7-318". Each source/original-document
        ' header pair is then handled once, even though many rows share it.
        Dim sDocumentsToDelete As New List(Of String)

        ' Rows already in the target (DocID = lLastDocID) are skipped because their export headers
        ' already point there.
        For vnRow As Integer = (oDataTable.Rows.Count - 1) To 0 Step -1

            Dim oRow As DataRow = oDataTable.Rows(vnRow)

            If oRow("DocID") <> lLastDocID Then

                If sDocumentsToDelete.Contains(oRow("SID") & "-" & oRow("DocID")) = False Then

                    sDocumentsToDelete.Add(oRow("SID") & "-" & oRow("DocID"))

                    '-- operação #1: verificar se existe o cabeçalho do documento a agrupar na tabela DocumentExport
                    '                e se já não existe uma linha para o OBJ, apagar o cabeçalho do documento a agrupar
                    '                do contrário, muda o cabeçalho mas mantém o ID do documento a agrupar...
                    '-- operação #2: actualiza o cabeçalho do documento a agrupar para o cabeçalho do novo documento

                    sSQL = "SELECT COUNT(*) FROM DocumentExport WHERE SLineId IS NULL AND DLineId IS NULL AND SId = @SID AND DId = @LastDocumentID"

                    oDocsParameters = New Dictionary(Of SqlParameter, Object)
                    oDocsParameters.Add(New SqlParameter("@SID", SqlDbType.BigInt), oRow("SID"))
                    oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)

                    lBoolean = False

                    oLinesCount = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

                    If lBoolean = False Then
                        exception = _modelContext.LastException
                        _modelContext.LogException(_modelContext.LastException)
                        Return -1
                    Else
                        If IsNumeric(oLinesCount) = False Then
                            exception = New System.Exception("Erro ao obter contagem de registos na tabela de exportações!")
                            Return -1
                        End If
                    End If


                    If oLinesCount > 0 Then
                        sSQL = "DELETE DocumentExport WHERE SLineId IS NULL AND DLineId IS NULL AND SId = @SID AND DId = @DocID"
                    Else
                        sSQL = "UPDATE DocumentExport SET DId = @LastDocumentID, DCode = @LastDocumentCode WHERE SLineId IS NULL AND DLineId IS NULL AND SId = @SID AND DId = @DocID"
                    End If

                    oDocsParameters = New Dictionary(Of SqlParameter, Object)
                    ' Both the DELETE and the UPDATE receive all four parameters. The DELETE
                    ' refers only to @SID and @DocID.
                    oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
                    oDocsParameters.Add(New SqlParameter("@LastDocumentCode", SqlDbType.VarChar, 20), sLastDocCode)
                    oDocsParameters.Add(New SqlParameter("@SID", SqlDbType.BigInt), oRow("SID"))
                    oDocsParameters.Add(New SqlParameter("@DocID", SqlDbType.BigInt), oRow("DocID"))

                    lBoolean = False

                    _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                    If lBoolean = False Then
                        exception = _modelContext.LastException
                        _modelContext.LogException(_modelContext.LastException)
                        Return -1
                    End If

                Else
                End If

            End If

        Next


        ' Counts every line now on the target, including lines that were already there before the
        ' merge. The count is written into DLinesCount of every header row pointing at the target,
        ' whatever its source document.
        sSQL = "SELECT COUNT(*) FROM Documento_Ln WHERE Codigo = @LastDocumentID"

        oDocsParameters = New Dictionary(Of SqlParameter, Object)
        oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)

        lBoolean = False

        oLinesCount = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

        If lBoolean = False Then
            exception = _modelContext.LastException
            _modelContext.LogException(_modelContext.LastException)
            Return -1
        Else
            If IsNumeric(oLinesCount) = False Then
                exception = New System.Exception("Erro ao obter contagem de registos na tabela de exportações (#2)!")
                Return -1
            End If
        End If


        sSQL = "UPDATE DocumentExport SET DLinesCount = @DLinesCount WHERE SLineId IS NULL AND DLineId IS NULL AND DId = @LastDocumentID"

        oDocsParameters = New Dictionary(Of SqlParameter, Object)
        oDocsParameters.Add(New SqlParameter("@DLinesCount", SqlDbType.SmallInt), oLinesCount)
        oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)

        lBoolean = False

        _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

        If lBoolean = False Then
            exception = _modelContext.LastException
            _modelContext.LogException(_modelContext.LastException)
            Return -1
        End If


        ' Looks up the work header of the target by its document code. The work tables are changed
        ' only when this lookup returns a numeric code; otherwise the whole block is skipped.
        sSQL = "SELECT Codigo FROM Documento_Work_Cb WHERE CodDocumento = @LastDocumentCode"

        oDocsParameters = New Dictionary(Of SqlParameter, Object)
        oDocsParameters.Add(New SqlParameter("@LastDocumentCode", SqlDbType.VarChar, 20), sLastDocCode)

        lBoolean = False

        Dim vlLastDocWorkCbCode As Object = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

        If lBoolean = False Then
            exception = _modelContext.LastException
            _modelContext.LogException(_modelContext.LastException)
            Return -1
        Else
            If IsNumeric(vlLastDocWorkCbCode) = True Then
                For Each sDocCode As String In _dataToExport.Keys()
                    ' Parsed as (sDocCode = sLastDocCode) = False, so only codes other than the
                    ' target's are processed.
                    If sDocCode = sLastDocCode = False Then

                        sSQL = "SELECT Codigo FROM Documento_Work_Cb WHERE CodDocumento = @DocCode"

                        oDocsParameters = New Dictionary(Of SqlParameter, Object)
                        oDocsParameters.Add(New SqlParameter("@DocCode", SqlDbType.VarChar, 20), sDocCode)

                        lBoolean = False

                        Dim vlDocWorkCbCode As Object = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

                        If lBoolean = False Then
                            exception = _modelContext.LastException
                            _modelContext.LogException(_modelContext.LastException)
                            Return -1
                        Else
                            If IsNumeric(vlDocWorkCbCode) Then

                                ' Lines of the document's work header are reattached to the
                                ' target's work header. The same happens in Documento_Work_Ln_2,
                                ' Documento_Work_Ln_3 and Documento_Ln.CodWork below. Documents
                                ' without a numeric work header are skipped, and Documento_Work_Cb
                                ' rows themselves are not changed here.
                                sSQL = "UPDATE Documento_Work_Ln SET CodigoCb = @LastDocumentCodeWorkCbCode WHERE CodigoCb = @WorkCbCode"

                                oDocsParameters = New Dictionary(Of SqlParameter, Object)
                                oDocsParameters.Add(New SqlParameter("@LastDocumentCodeWorkCbCode", SqlDbType.Int), vlLastDocWorkCbCode)
                                oDocsParameters.Add(New SqlParameter("@WorkCbCode", SqlDbType.BigInt), vlDocWorkCbCode)

                                lBoolean = False

                                _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                                If lBoolean = False Then
                                    exception = _modelContext.LastException
                                    _modelContext.LogException(_modelContext.LastException)
                                    Return -1
                                End If

                                sSQL = "UPDATE Documento_Work_Ln_2 SET CodigoCb = @LastDocumentCodeWorkCbCode WHERE CodigoCb = @WorkCbCode"

                                oDocsParameters = New Dictionary(Of SqlParameter, Object)
                                oDocsParameters.Add(New SqlParameter("@LastDocumentCodeWorkCbCode", SqlDbType.Int), vlLastDocWorkCbCode)
                                oDocsParameters.Add(New SqlParameter("@WorkCbCode", SqlDbType.BigInt), vlDocWorkCbCode)

                                lBoolean = False

                                _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                                If lBoolean = False Then
                                    exception = _modelContext.LastException
                                    _modelContext.LogException(_modelContext.LastException)
                                    Return -1
                                End If

                                sSQL = "UPDATE Documento_Work_Ln_3 SET CodigoCb = @LastDocumentCodeWorkCbCode WHERE CodigoCb = @WorkCbCode"

                                oDocsParameters = New Dictionary(Of SqlParameter, Object)
                                oDocsParameters.Add(New SqlParameter("@LastDocumentCodeWorkCbCode", SqlDbType.Int), vlLastDocWorkCbCode)
                                oDocsParameters.Add(New SqlParameter("@WorkCbCode", SqlDbType.BigInt), vlDocWorkCbCode)

                                lBoolean = False

                                _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                                If lBoolean = False Then
                                    exception = _modelContext.LastException
                                    _modelContext.LogException(_modelContext.LastException)
                                    Return -1
                                End If

                                sSQL = "UPDATE Documento_Ln SET CodWork = @LastDocumentCodeWorkCbCode WHERE CodWork = @WorkCbCode"

                                oDocsParameters = New Dictionary(Of SqlParameter, Object)
                                oDocsParameters.Add(New SqlParameter("@LastDocumentCodeWorkCbCode", SqlDbType.Int), vlLastDocWorkCbCode)
                                oDocsParameters.Add(New SqlParameter("@WorkCbCode", SqlDbType.Int), vlDocWorkCbCode)

                                lBoolean = False

                                _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                                If lBoolean = False Then
                                    exception = _modelContext.LastException
                                    _modelContext.LogException(_modelContext.LastException)
                                    Return -1
                                End If

                            Else
                            End If
                        End If

                    Else
                    End If
                Next
            Else
            End If
        End If


        ' Reloads the target's lines ordered by line number, then ID. An empty result is an error
        ' here because lines were just moved onto the target.
        sSQL = "SELECT Linha AS DocLineCode, Codigo_Auto As DocLineID FROM Documento_Ln WHERE Codigo = @LastDocumentID ORDER BY Linha, Codigo_Auto"

        oDocsParameters = New Dictionary(Of SqlParameter, Object)
        oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)

        lBoolean = False

        oDataTable = _modelContext.ExecuteReader(sSQL, oDocsParameters, lBoolean)

        If lBoolean = False Then
            exception = _modelContext.LastException
            _modelContext.LogException(_modelContext.LastException)
            Return -1
        Else
            If IsNothing(oDataTable) = True Then
                exception = New System.Exception("Erro ao obter dados de linha de documento!")
                Return -1
            Else
                If oDataTable.Rows.Count = 0 Then
                    exception = New System.Exception("Erro ao obter dados de linha de documento (#2)!")
                    Return -1
                Else
                End If
            End If
        End If


        ' Will hold the line IDs in ascending order, one per target line.
        Dim aIDs(oDataTable.Rows.Count - 1) As Integer

        ' Int64.MaxValue is the "nothing picked yet" sentinel for each selection pass.
        Dim lNextID As Long = Int64.MaxValue
        Dim aIndex As New List(Of Long)

        ' Selection sort: each outer pass scans all rows and keeps the smallest DocLineID not yet
        ' in aIndex. Example: IDs 905, 870 and 912 give aIDs = 870, 905, 912. The inner scan also
        ' checks, on every pass, that Linha values are numeric and run exactly 1..n in row order.
        ' A gap or duplicate such as 1, 2, 4 fails with error #4.
        For vnRow As Integer = 0 To (oDataTable.Rows.Count - 1)

            For vnRow2 As Integer = 0 To (oDataTable.Rows.Count - 1)

                If (IsNumeric(oDataTable.Rows(vnRow2)("DocLineCode")) = False Or IsNumeric(oDataTable.Rows(vnRow2)("DocLineID")) = False) Then
                    exception = New System.Exception("Erro ao obter dados de linha de documento (#3)!")
                    Return -1
                Else
                    If oDataTable.Rows(vnRow2)("DocLineCode") <> vnRow2 + 1 Then
                        exception = New System.Exception("Erro ao obter dados de linha de documento (#4)!")
                        Return -1
                    End If
                End If

                If oDataTable.Rows(vnRow2)("DocLineID") < lNextID And aIndex.Contains(oDataTable.Rows(vnRow2)("DocLineID")) = False Then
                    lNextID = oDataTable.Rows(vnRow2)("DocLineID")
                End If

                ' At the last inner row the pass is complete: the pick is stored, marked as used,
                ' and the sentinel is reset.
                If vnRow2 = (oDataTable.Rows.Count - 1) Then
                    aIDs(vnRow) = lNextID
                    aIndex.Add(lNextID)
                    lNextID = Int64.MaxValue
                End If
            Next
        Next


        For vnRow As Integer = 0 To aIDs.Length - 1

            ' Line k+1 gets LineOrder = k-th smallest ID, so Linha follows the origin order while
            ' LineOrder follows ID order. Each update must touch exactly one line, since Linha was
            ' just checked to be unique and run 1..n. Any other count is reported as an error.
            sSQL = "UPDATE Documento_Ln SET LineOrder = @LineOrder WHERE Codigo = @LastDocumentID AND Linha = @DocLineCode"

            Dim vnLineCode As Integer = vnRow + 1

            oDocsParameters = New Dictionary(Of SqlParameter, Object)
            oDocsParameters.Add(New SqlParameter("@LineOrder", SqlDbType.BigInt), aIDs(vnRow))
            oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
            oDocsParameters.Add(New SqlParameter("@DocLineCode", SqlDbType.Int), vnLineCode)

            lBoolean = False

            Dim lResult As Long = _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

            If lBoolean = False Then
                exception = _modelContext.LastException
                _modelContext.LogException(_modelContext.LastException)
                Return -1
            Else
                If lResult <> 1 Then
                    exception = New System.Exception("Erro ao actualizar ordem de linha!")
                    Return -1
                Else
                End If
            End If
        Next


        ' For each other document code, the header is checked for remaining lines. A header left
        ' with none, because all its lines were selected, has its images and Documento_B rows
        ' moved to the target and is then deleted. Documents that still have lines keep their
        ' header.
        For Each sDocCode As String In _dataToExport.Keys()
            If sDocCode.Equals(sLastDocCode) = False Then

                ' The header ID is resolved from the code with a TOP 1 subquery. The same subquery
                ' locates the old header in the two updates below.
                sSQL = "SELECT COUNT(*) FROM Documento_Ln WHERE Codigo = (SELECT TOP 1 Codigo_Auto FROM Documento_Cb WHERE Codigo = @DocCode)"

                oDocsParameters = New Dictionary(Of SqlParameter, Object)
                oDocsParameters.Add(New SqlParameter("@DocCode", SqlDbType.VarChar, 20), sDocCode)

                lBoolean = False

                oLinesCount = _modelContext.ExecuteScalar(sSQL, oDocsParameters, lBoolean)

                If lBoolean = False Then
                    exception = _modelContext.LastException
                    _modelContext.LogException(_modelContext.LastException)
                    Return -1
                Else
                    If IsNumeric(oLinesCount) = False Then
                        exception = New System.Exception("Erro ao obter contagem de linhas de documento!")
                        Return -1
                    Else
                        If oLinesCount = 0 Then

                            '--
                            '-- copiar o cab. para o doc. final e apagar 
                            '--

                            '-- actualiza os ficheiros de imagem (Imagens_Documento)
                            sSQL = "UPDATE Imagens_Documento SET Id_Documento = @LastDocumentID WHERE Id_Documento = (SELECT TOP 1 Codigo_Auto FROM Documento_Cb WHERE Codigo = @DocCode)"

                            oDocsParameters = New Dictionary(Of SqlParameter, Object)
                            oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
                            oDocsParameters.Add(New SqlParameter("@DocCode", SqlDbType.VarChar, 20), sDocCode)

                            lBoolean = False

                            _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                            If lBoolean = False Then
                                exception = _modelContext.LastException
                                _modelContext.LogException(_modelContext.LastException)
                                Return -1
                            End If

                            '-- actualiza o Conferente/Supervisor (Documento_B)
                            sSQL = "UPDATE Documento_B SET Codigo = @LastDocumentID WHERE Codigo = (SELECT TOP 1 Codigo_Auto FROM Documento_Cb WHERE Codigo = @DocCode)"

                            oDocsParameters = New Dictionary(Of SqlParameter, Object)
                            oDocsParameters.Add(New SqlParameter("@LastDocumentID", SqlDbType.BigInt), lLastDocID)
                            oDocsParameters.Add(New SqlParameter("@DocCode", SqlDbType.VarChar, 20), sDocCode)

                            lBoolean = False

                            _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                            If lBoolean = False Then
                                exception = _modelContext.LastException
                                _modelContext.LogException(_modelContext.LastException)
                                Return -1
                            End If

                            ' Deleted last because the image and Documento_B updates above find
                            ' the old header ID through this Documento_Cb row.
                            sSQL = "DELETE Documento_Cb WHERE Codigo = @DocCode"

                            oDocsParameters = New Dictionary(Of SqlParameter, Object)
                            oDocsParameters.Add(New SqlParameter("@DocCode", SqlDbType.VarChar, 20), sDocCode)

                            lBoolean = False

                            _modelContext.ExecuteNonQuery(sSQL, oDocsParameters, lBoolean)

                            If lBoolean = False Then
                                exception = _modelContext.LastException
                                _modelContext.LogException(_modelContext.LastException)
                                Return -1
                            End If

                        Else
                        End If
                    End If
                End If

            Else
            End If
        Next


        ' Reached only after every step has reported success.
        Return 1

    End Function

#End Region

End Class
