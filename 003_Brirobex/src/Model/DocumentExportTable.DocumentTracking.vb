' Builds a two-way trace of one document through DocumentExport link rows, where each row joins an
' S-side document to a D-side document. DocumentTracking first uses the entity layer to find a
' root link row (ParentId null) for the document, then runs raw SQL through ModelContext. Up to
' five ever-deeper queries follow links on which the document sits on the D-side, one query reads
' the document's own entry, and up to five more follow links on which it sits on the S-side. Every
' query packs its entries as id^code^typeId^issued^status joined by ';', and all of them are
' parsed into one dictionary keyed by type id and document id. A failed query logs
' ModelContext.LastException and makes the whole call return Nothing.
Imports System.Data.SqlClient

Namespace Model
  Partial Public Class DocumentExportTable
    Inherits AbstractEntity

#Region "Public Methods"

    ''' <summary>
    ''' Result shape: outer key is a document type id, inner key is a document id, and the value is
    ''' issued flag, status, "@" and code, so the entry "12^Q-1^2^1^A" becomes result(2)(12) =
    ''' "1A@Q-1". Returns Nothing when the entity id is missing, when an entity List call yields
    ''' Nothing, or when any SQL call fails. When no root link row exists at all, it returns a
    ''' one-entry placeholder instead of Nothing.
    ''' </summary>
    Public Function DocumentTracking(ByVal documentCb As DocumentoCbTable) As Dictionary(Of Integer, Dictionary(Of Long, String))
      ' Without an id there is nothing to bind to @DocumentId or to the SId/DId filters, so the
      ' method stops before touching the database.
      If IsNothing(documentCb.EntityId) Then
        Return Nothing
      End If

      ' One holder per query. Each stays Nothing when its query is never run, because a shallower
      ' level in the same chain came back as Nothing, and the merge loops at the end skip any
      ' holder that is still Nothing.
      Dim DocumentReturnValue As Object = Nothing
      Dim DocumentQualityStandardReturnValue As Object = Nothing
      Dim DocumentInspectionReturnValue As Object = Nothing
      Dim DocumentToolingReturnValue As Object = Nothing
      Dim DocumentEvaluationReturnValue As Object = Nothing
      Dim DocumentPlanReturnValue As Object = Nothing
      Dim DocumentProceduresReturnValue As Object = Nothing
      Dim DocumentProductionPlanningReturnValue As Object = Nothing
      Dim DocumentWorkInstructionReturnValue As Object = Nothing
      Dim DocumentDeliveryReturnValue As Object = Nothing

      Dim ecFilter As Dictionary(Of String, Object)
      Dim ecOrder As Dictionary(Of String, String)
      Dim ecResult As Dictionary(Of String, DocumentExportTable)

      Dim oRoot As DocumentExportTable = Nothing

      ' First lookup treats the document as the S-side of a link: all rows whose SId equals the
      ' id, ordered by Id ascending, so the root chosen below is the lowest-Id match.
      Dim ecRoot As New EntityContext(Of DocumentExportTable)(ModelContext, New DocumentExportTable(ModelContext, Nothing, Nothing))
      ecFilter = New Dictionary(Of String, Object)
      ecFilter.Add("SId", documentCb.EntityId)
      ecOrder = New Dictionary(Of String, String)
      ecOrder.Add("Id", "ASC")
      ecResult = ecRoot.List(ecFilter, ecOrder, Nothing)

      ' A Nothing result ends the call with Nothing. An empty dictionary is a different case: it
      ' leaves oRoot unset and falls through to the D-side lookup.
      If IsNothing(ecResult) Then
        Return Nothing
      End If

      ' A root is a row with no ParentId. Because the list is ordered by Id, the first such row
      ' wins, and Exit For stops the scan there.
      For Each kvp In ecResult
        If IsNothing(kvp.Value.ParentId) Then
          oRoot = kvp.Value
          Exit For
        End If
      Next

      ' No S-side root was found, so the same search is repeated with the document on the D-side
      ' of a link. This lets a document that only ever appears as a target still be traced.
      If IsNothing(oRoot) Then
        ecRoot = New EntityContext(Of DocumentExportTable)(ModelContext, New DocumentExportTable(ModelContext, Nothing, Nothing))
        ecFilter = New Dictionary(Of String, Object)
        ' The filter and order dictionaries are rebuilt rather than reused, so the SId filter from
        ' the first lookup cannot linger alongside DId and narrow the result to rows matching
        ' both.
        ecFilter.Add("DId", documentCb.EntityId)
        ecOrder = New Dictionary(Of String, String)
        ecOrder.Add("Id", "ASC")
        ecResult = ecRoot.List(ecFilter, ecOrder, Nothing)

        If IsNothing(ecResult) Then
          Return Nothing
        End If

        ' Same rule as the first scan: lowest-Id row without a ParentId becomes the root.
        For Each kvp In ecResult
          If IsNothing(kvp.Value.ParentId) Then
            oRoot = kvp.Value
            Exit For
          End If
        Next
      End If

      ' Filled only by the merge loops after all queries have run, so a query failure partway
      ' through returns Nothing rather than a partial dictionary.
      Dim returnDictionary As New Dictionary(Of Integer, Dictionary(Of Long, String))

      ' Neither lookup found a root row, so the caller gets a single placeholder, result(0)(0) =
      ' "---", instead of Nothing. This lets callers tell "no links" apart from "failed".
      If IsNothing(oRoot) Then
        returnDictionary.Add(0, New Dictionary(Of Long, String) From {{0, "---"}})

        Return returnDictionary
      End If

      ' The root row is used below only as a fallback source for the document's own entry. Every
      ' query filters by the caller's entity id, not by fields of the root.
      Dim sqlParams As Dictionary(Of SqlParameter, Object) = Nothing
      Dim DocumentQualityReturnValue As Object = Nothing
      ' Set by each ExecuteScalar call and checked right after it. A False value ends the method,
      ' so later queries never run on a failed connection or statement.
      Dim executeOK As Boolean

      Dim selectMainQualitySqlString As String
      Dim selectDocumentSqlString As String
      Dim selectPlanSqlString As String

      ' A fresh dictionary and SqlParameter is built for each query, so no SqlParameter instance
      ' is shared between commands. ADO.NET rejects adding an instance that is still attached to
      ' another command's parameter collection.
      sqlParams = New Dictionary(Of SqlParameter, Object)
      sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

      selectMainQualitySqlString = String.Empty
      ' Reads the document's own entry from rows where it is the S-side of a root link. Unlike the
      ' trace queries, this one has no leading ';' and no STUFF, because it returns a single
      ' scalar.
      selectMainQualitySqlString &= "SELECT DISTINCT" & vbCrLf
      ' Entry format shared by every query: id^code^typeId^issued^status, with the status replaced
      ' by 'E' for deleted rows. The parse loops rely on exactly five '^'-separated parts in this
      ' order.
      selectMainQualitySqlString &= "    CAST(SId AS VARCHAR) + '^' + SCode + '^' + CAST(STypeId AS VARCHAR) + '^' + CAST(SIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE SStatus END" & vbCrLf
      selectMainQualitySqlString &= "FROM DocumentExport" & vbCrLf
      selectMainQualitySqlString &= "WHERE" & vbCrLf
      ' This filter is active here, unlike in the trace queries, so deleted rows never supply the
      ' document's own entry and the 'E' branch of the CASE cannot be taken in this query.
      selectMainQualitySqlString &= "    IsDeleted = 0 AND" & vbCrLf
      selectMainQualitySqlString &= "    ParentId IS NULL AND" & vbCrLf
      selectMainQualitySqlString &= "    SId = @DocumentId"

      ' DISTINCT collapses rows that repeat the same S-side fields into one string. If the fields
      ' differ between rows, a scalar read keeps a single value.
      DocumentQualityReturnValue = ModelContext.ExecuteScalar(selectMainQualitySqlString, sqlParams, executeOK)

      ' Same failure handling as every later query: log the stored exception and give up on the
      ' whole trace.
      If Not executeOK Then
        ModelContext.LogException(ModelContext.LastException)

        Return Nothing
      End If

      ' When no undeleted S-side root row exists, as when the root came from the DId lookup, the
      ' entry is built from the root's D-side fields in the same five-part format.
      If IsNothing(DocumentQualityReturnValue) AndAlso IsNothing(DocumentQualityReturnValue) Then
        ' DIssued is rendered as "1" or "0" to match the CAST of the issued column in the SQL. For
        ' example, a root with DId 30, DCode "P-9", DTypeId 4, DIssued True and DStatus "A" gives
        ' "30^P-9^4^1^A".
        DocumentQualityReturnValue = oRoot.DId & "^" & oRoot.DCode & "^" & oRoot.DTypeId & "^" & If(oRoot.DIssued, "1", "0") & "^" & oRoot.DStatus
      End If

      sqlParams = New Dictionary(Of SqlParameter, Object)
      sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

      ' First level of the D-side chain: the S-side documents of every root link whose D-side is
      ' this document.
      selectDocumentSqlString = String.Empty
      selectDocumentSqlString &= "SELECT " & vbCrLf
      selectDocumentSqlString &= "    STUFF" & vbCrLf
      selectDocumentSqlString &= "        (" & vbCrLf
      selectDocumentSqlString &= "            (" & vbCrLf
      selectDocumentSqlString &= "                SELECT DISTINCT" & vbCrLf
      ' Each entry starts with ';' so that FOR XML PATH('') concatenates them into one
      ' ';'-separated string.
      selectDocumentSqlString &= "                    ';' + CAST(SId AS VARCHAR) + '^' + SCode + '^' + CAST(STypeId AS VARCHAR) + '^' + CAST(SIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE SStatus END" & vbCrLf
      selectDocumentSqlString &= "                FROM DocumentExport" & vbCrLf
      selectDocumentSqlString &= "                WHERE" & vbCrLf
      ' This filter sits behind a SQL comment marker inside the string, so deleted rows are
      ' included. The CASE then reports them with status 'E'.
      selectDocumentSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
      selectDocumentSqlString &= "                    ParentId IS NULL AND" & vbCrLf
      selectDocumentSqlString &= "                    DId = @DocumentId" & vbCrLf
      ' FOR XML PATH('') joins the entries into one string and turns &, < and > inside codes into
      ' &amp;, &lt; and &gt;. Nothing here decodes them, so codes reach the caller encoded.
      selectDocumentSqlString &= "                FOR XML PATH('')" & vbCrLf
      ' STUFF(..., 1, 1, '') drops the first character, which is the leading ';'. For example,
      ' ";12^Q-1^2^1^A;15^Q-2^2^0^B" becomes "12^Q-1^2^1^A;15^Q-2^2^0^B".
      selectDocumentSqlString &= "            ), 1, 1, ''" & vbCrLf
      selectDocumentSqlString &= "        ) AS Result"

      ' When no rows match, FOR XML PATH yields NULL and STUFF returns NULL. The IsNothing guards
      ' below stop the chain only if ExecuteScalar hands that back as Nothing.
      DocumentReturnValue = ModelContext.ExecuteScalar(selectDocumentSqlString, sqlParams, executeOK)

      If Not executeOK Then
        ModelContext.LogException(ModelContext.LastException)

        Return Nothing
      End If

      ' The D-side chain goes one level deeper only while the previous level returned something. A
      ' Nothing result leaves every deeper holder as Nothing.
      If Not IsNothing(DocumentReturnValue) Then
        sqlParams = New Dictionary(Of SqlParameter, Object)
        sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

        ' Second level: S-sides of links whose D-side is any document found at the first level.
        ' The subquery recomputes the first level in SQL instead of reusing DocumentReturnValue.
        Dim selectQualityStandardSqlString As String = String.Empty
        selectQualityStandardSqlString &= "SELECT" & vbCrLf
        selectQualityStandardSqlString &= "    STUFF" & vbCrLf
        selectQualityStandardSqlString &= "        (" & vbCrLf
        selectQualityStandardSqlString &= "            (" & vbCrLf
        selectQualityStandardSqlString &= "                SELECT DISTINCT" & vbCrLf
        selectQualityStandardSqlString &= "                    ';' + CAST(SId AS VARCHAR) + '^' + SCode + '^' + CAST(STypeId AS VARCHAR) + '^' + CAST(SIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE SStatus END" & vbCrLf
        selectQualityStandardSqlString &= "                FROM DocumentExport" & vbCrLf
        selectQualityStandardSqlString &= "                WHERE" & vbCrLf
        selectQualityStandardSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
        selectQualityStandardSqlString &= "                    ParentId IS NULL AND" & vbCrLf
        selectQualityStandardSqlString &= "                    (" & vbCrLf
        ' Each deeper query adds one more "DId IN (SELECT SId ...)" wrapper around the previous
        ' level. The innermost filter is always DId = @DocumentId, so one parameter serves every
        ' level.
        selectQualityStandardSqlString &= "                        DId IN" & vbCrLf
        selectQualityStandardSqlString &= "                            (" & vbCrLf
        selectQualityStandardSqlString &= "                                SELECT DISTINCT" & vbCrLf
        selectQualityStandardSqlString &= "                                    SId" & vbCrLf
        selectQualityStandardSqlString &= "                                FROM DocumentExport" & vbCrLf
        selectQualityStandardSqlString &= "                                WHERE" & vbCrLf
        selectQualityStandardSqlString &= "                                    -- IsDeleted = 0 AND" & vbCrLf
        selectQualityStandardSqlString &= "                                    ParentId IS NULL AND" & vbCrLf
        selectQualityStandardSqlString &= "                                    DId = @DocumentId" & vbCrLf
        selectQualityStandardSqlString &= "                            )" & vbCrLf
        selectQualityStandardSqlString &= "                    )" & vbCrLf
        selectQualityStandardSqlString &= "                FOR XML PATH('')" & vbCrLf
        selectQualityStandardSqlString &= "            ), 1, 1, ''" & vbCrLf
        selectQualityStandardSqlString &= "        ) AS Result"

        ' Repeats the failure check. A failure here discards the first-level result already read,
        ' because the method returns Nothing.
        DocumentQualityStandardReturnValue = ModelContext.ExecuteScalar(selectQualityStandardSqlString, sqlParams, executeOK)

        If Not executeOK Then
          ModelContext.LogException(ModelContext.LastException)

          Return Nothing
        End If

        ' Third level runs only if the second level returned something.
        If Not IsNothing(DocumentQualityStandardReturnValue) Then
          sqlParams = New Dictionary(Of SqlParameter, Object)
          sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

          ' Third level: three nested DId/SId hops back from the document, reading the S-side of
          ' each link reached.
          Dim selectInspectionSqlString As String = String.Empty
          selectInspectionSqlString &= "SELECT" & vbCrLf
          selectInspectionSqlString &= "    STUFF" & vbCrLf
          selectInspectionSqlString &= "        (" & vbCrLf
          selectInspectionSqlString &= "            (" & vbCrLf
          selectInspectionSqlString &= "                SELECT DISTINCT" & vbCrLf
          selectInspectionSqlString &= "                    ';' + CAST(SId AS VARCHAR) + '^' + SCode + '^' + CAST(STypeId AS VARCHAR) + '^' + CAST(SIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE SStatus END" & vbCrLf
          selectInspectionSqlString &= "                FROM DocumentExport" & vbCrLf
          selectInspectionSqlString &= "                WHERE" & vbCrLf
          selectInspectionSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
          selectInspectionSqlString &= "                    ParentId IS NULL AND" & vbCrLf
          selectInspectionSqlString &= "                    (" & vbCrLf
          selectInspectionSqlString &= "                        DId IN" & vbCrLf
          selectInspectionSqlString &= "                            (" & vbCrLf
          selectInspectionSqlString &= "                                SELECT DISTINCT" & vbCrLf
          selectInspectionSqlString &= "                                    SId" & vbCrLf
          selectInspectionSqlString &= "                                FROM DocumentExport" & vbCrLf
          selectInspectionSqlString &= "                                WHERE" & vbCrLf
          selectInspectionSqlString &= "                                    -- IsDeleted = 0 AND" & vbCrLf
          selectInspectionSqlString &= "                                    ParentId IS NULL AND" & vbCrLf
          selectInspectionSqlString &= "                                    (" & vbCrLf
          selectInspectionSqlString &= "                                        DId IN" & vbCrLf
          selectInspectionSqlString &= "                                            (" & vbCrLf
          selectInspectionSqlString &= "                                                SELECT DISTINCT" & vbCrLf
          selectInspectionSqlString &= "                                                    SId" & vbCrLf
          selectInspectionSqlString &= "                                                FROM DocumentExport" & vbCrLf
          selectInspectionSqlString &= "                                                WHERE" & vbCrLf
          selectInspectionSqlString &= "                                                    -- IsDeleted = 0 AND" & vbCrLf
          selectInspectionSqlString &= "                                                    ParentId IS NULL AND" & vbCrLf
          selectInspectionSqlString &= "                                                    DId = @DocumentId" & vbCrLf
          selectInspectionSqlString &= "                                            )" & vbCrLf
          selectInspectionSqlString &= "                                    )" & vbCrLf
          selectInspectionSqlString &= "                            )" & vbCrLf
          selectInspectionSqlString &= "                    )" & vbCrLf
          selectInspectionSqlString &= "                FOR XML PATH('')" & vbCrLf
          selectInspectionSqlString &= "            ), 1, 1, ''" & vbCrLf
          selectInspectionSqlString &= "        ) AS Result"

          ' Failure check for the third level, with the same all-or-nothing return.
          DocumentInspectionReturnValue = ModelContext.ExecuteScalar(selectInspectionSqlString, sqlParams, executeOK)

          If Not executeOK Then
            ModelContext.LogException(ModelContext.LastException)

            Return Nothing
          End If

          ' Fourth level runs only if the third returned something.
          If Not IsNothing(DocumentInspectionReturnValue) Then
            sqlParams = New Dictionary(Of SqlParameter, Object)
            sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

            ' Fourth level: four nested hops. Deleted rows are still included at every hop,
            ' because each IsDeleted filter sits behind a SQL comment marker.
            Dim selectToolingSqlString As String = String.Empty
            selectToolingSqlString &= "SELECT" & vbCrLf
            selectToolingSqlString &= "    STUFF" & vbCrLf
            selectToolingSqlString &= "        (" & vbCrLf
            selectToolingSqlString &= "            (" & vbCrLf
            selectToolingSqlString &= "                SELECT DISTINCT" & vbCrLf
            selectToolingSqlString &= "                    ';' + CAST(SId AS VARCHAR) + '^' + SCode + '^' + CAST(STypeId AS VARCHAR) + '^' + CAST(SIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE SStatus END" & vbCrLf
            selectToolingSqlString &= "                FROM DocumentExport" & vbCrLf
            selectToolingSqlString &= "                WHERE" & vbCrLf
            selectToolingSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
            selectToolingSqlString &= "                    ParentId IS NULL AND" & vbCrLf
            selectToolingSqlString &= "                    (" & vbCrLf
            selectToolingSqlString &= "                        DId IN" & vbCrLf
            selectToolingSqlString &= "                            (" & vbCrLf
            selectToolingSqlString &= "                                SELECT DISTINCT" & vbCrLf
            selectToolingSqlString &= "                                    SId" & vbCrLf
            selectToolingSqlString &= "                                FROM DocumentExport" & vbCrLf
            selectToolingSqlString &= "                                WHERE" & vbCrLf
            selectToolingSqlString &= "                                    -- IsDeleted = 0 AND" & vbCrLf
            selectToolingSqlString &= "                                    ParentId IS NULL AND" & vbCrLf
            selectToolingSqlString &= "                                    (" & vbCrLf
            selectToolingSqlString &= "                                        DId IN" & vbCrLf
            selectToolingSqlString &= "                                            (" & vbCrLf
            selectToolingSqlString &= "                                                SELECT DISTINCT" & vbCrLf
            selectToolingSqlString &= "                                                    SId" & vbCrLf
            selectToolingSqlString &= "                                                FROM DocumentExport" & vbCrLf
            selectToolingSqlString &= "                                                WHERE" & vbCrLf
            selectToolingSqlString &= "                                                    -- IsDeleted = 0 AND" & vbCrLf
            selectToolingSqlString &= "                                                    ParentId IS NULL AND" & vbCrLf
            selectToolingSqlString &= "                                                    (" & vbCrLf
            selectToolingSqlString &= "                                                        DId IN" & vbCrLf
            selectToolingSqlString &= "                                                            (" & vbCrLf
            selectToolingSqlString &= "                                                                SELECT DISTINCT" & vbCrLf
            selectToolingSqlString &= "                                                                    SId" & vbCrLf
            selectToolingSqlString &= "                                                                FROM DocumentExport" & vbCrLf
            selectToolingSqlString &= "                                                                WHERE" & vbCrLf
            selectToolingSqlString &= "                                                                    -- IsDeleted = 0 AND" & vbCrLf
            selectToolingSqlString &= "                                                                    ParentId IS NULL AND" & vbCrLf
            selectToolingSqlString &= "                                                                    DId = @DocumentId" & vbCrLf
            selectToolingSqlString &= "                                                            )" & vbCrLf
            selectToolingSqlString &= "                                                    )" & vbCrLf
            selectToolingSqlString &= "                                            )" & vbCrLf
            selectToolingSqlString &= "                                    )" & vbCrLf
            selectToolingSqlString &= "                            )" & vbCrLf
            selectToolingSqlString &= "                    )" & vbCrLf
            selectToolingSqlString &= "                FOR XML PATH('')" & vbCrLf
            selectToolingSqlString &= "            ), 1, 1, ''" & vbCrLf
            selectToolingSqlString &= "        ) AS Result"

            DocumentToolingReturnValue = ModelContext.ExecuteScalar(selectToolingSqlString, sqlParams, executeOK)

            ' Failure check for the fourth level.
            If Not executeOK Then
              ModelContext.LogException(ModelContext.LastException)

              Return Nothing
            End If

            ' Fifth and deepest level of the D-side chain. Nothing beyond it is queried, so links
            ' further away than five hops are not traced.
            If Not IsNothing(DocumentToolingReturnValue) Then
              sqlParams = New Dictionary(Of SqlParameter, Object)
              sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

              ' Five nested hops from the document. A document that is reachable at several depths
              ' appears in several holders, and the merge loops collapse such repeats by id.
              Dim selectEvaluationSqlString As String = String.Empty
              selectEvaluationSqlString &= "SELECT" & vbCrLf
              selectEvaluationSqlString &= "    STUFF" & vbCrLf
              selectEvaluationSqlString &= "        (" & vbCrLf
              selectEvaluationSqlString &= "            (" & vbCrLf
              selectEvaluationSqlString &= "                SELECT DISTINCT" & vbCrLf
              selectEvaluationSqlString &= "                    ';' + CAST(SId AS VARCHAR) + '^' + SCode + '^' + CAST(STypeId AS VARCHAR) + '^' + CAST(SIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE SStatus END" & vbCrLf
              selectEvaluationSqlString &= "                FROM DocumentExport" & vbCrLf
              selectEvaluationSqlString &= "                WHERE" & vbCrLf
              selectEvaluationSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
              selectEvaluationSqlString &= "                    ParentId IS NULL AND" & vbCrLf
              selectEvaluationSqlString &= "                    (" & vbCrLf
              selectEvaluationSqlString &= "                        DId IN" & vbCrLf
              selectEvaluationSqlString &= "                            (" & vbCrLf
              selectEvaluationSqlString &= "                                SELECT DISTINCT" & vbCrLf
              selectEvaluationSqlString &= "                                    SId" & vbCrLf
              selectEvaluationSqlString &= "                                FROM DocumentExport" & vbCrLf
              selectEvaluationSqlString &= "                                WHERE" & vbCrLf
              selectEvaluationSqlString &= "                                    -- IsDeleted = 0 AND" & vbCrLf
              selectEvaluationSqlString &= "                                    ParentId IS NULL AND" & vbCrLf
              selectEvaluationSqlString &= "                                    (" & vbCrLf
              selectEvaluationSqlString &= "                                        DId IN" & vbCrLf
              selectEvaluationSqlString &= "                                            (" & vbCrLf
              selectEvaluationSqlString &= "                                                SELECT DISTINCT" & vbCrLf
              selectEvaluationSqlString &= "                                                    SId" & vbCrLf
              selectEvaluationSqlString &= "                                                FROM DocumentExport" & vbCrLf
              selectEvaluationSqlString &= "                                                WHERE" & vbCrLf
              selectEvaluationSqlString &= "                                                    -- IsDeleted = 0 AND" & vbCrLf
              selectEvaluationSqlString &= "                                                    ParentId IS NULL AND" & vbCrLf
              selectEvaluationSqlString &= "                                                    (" & vbCrLf
              selectEvaluationSqlString &= "                                                        DId IN" & vbCrLf
              selectEvaluationSqlString &= "                                                            (" & vbCrLf
              selectEvaluationSqlString &= "                                                                SELECT DISTINCT" & vbCrLf
              selectEvaluationSqlString &= "                                                                    SId" & vbCrLf
              selectEvaluationSqlString &= "                                                                FROM DocumentExport" & vbCrLf
              selectEvaluationSqlString &= "                                                                WHERE" & vbCrLf
              selectEvaluationSqlString &= "                                                                    -- IsDeleted = 0 AND" & vbCrLf
              selectEvaluationSqlString &= "                                                                    ParentId IS NULL AND" & vbCrLf
              selectEvaluationSqlString &= "                                                                        (" & vbCrLf
              selectEvaluationSqlString &= "                                                                            DId IN" & vbCrLf
              selectEvaluationSqlString &= "                                                                                (" & vbCrLf
              selectEvaluationSqlString &= "                                                                                    SELECT DISTINCT" & vbCrLf
              selectEvaluationSqlString &= "                                                                                        SId" & vbCrLf
              selectEvaluationSqlString &= "                                                                                    FROM DocumentExport" & vbCrLf
              selectEvaluationSqlString &= "                                                                                    WHERE" & vbCrLf
              selectEvaluationSqlString &= "                                                                                        -- IsDeleted = 0 AND" & vbCrLf
              selectEvaluationSqlString &= "                                                                                        ParentId IS NULL AND" & vbCrLf
              selectEvaluationSqlString &= "                                                                                        DId = @DocumentId" & vbCrLf
              selectEvaluationSqlString &= "                                                                                )" & vbCrLf
              selectEvaluationSqlString &= "                                                                        )" & vbCrLf
              selectEvaluationSqlString &= "                                                            )" & vbCrLf
              selectEvaluationSqlString &= "                                                    )" & vbCrLf
              selectEvaluationSqlString &= "                                            )" & vbCrLf
              selectEvaluationSqlString &= "                                    )" & vbCrLf
              selectEvaluationSqlString &= "                            )" & vbCrLf
              selectEvaluationSqlString &= "                    )" & vbCrLf
              selectEvaluationSqlString &= "                FOR XML PATH('')" & vbCrLf
              selectEvaluationSqlString &= "            ), 1, 1, ''" & vbCrLf
              selectEvaluationSqlString &= "        ) AS Result"

              DocumentEvaluationReturnValue = ModelContext.ExecuteScalar(selectEvaluationSqlString, sqlParams, executeOK)

              ' Last failure check of the D-side chain. After it, control falls through to the
              ' S-side chain whatever the D-side levels returned.
              If Not executeOK Then
                ModelContext.LogException(ModelContext.LastException)

                Return Nothing
              End If
            End If
          End If
        End If
      End If

      ' The S-side chain starts unconditionally. It does not depend on the D-side results or on
      ' which lookup found the root.
      sqlParams = New Dictionary(Of SqlParameter, Object)
      sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

      selectPlanSqlString = String.Empty
      ' First level of the S-side chain: the D-side documents of every root link whose S-side is
      ' this document.
      selectPlanSqlString &= "SELECT" & vbCrLf
      selectPlanSqlString &= "    STUFF" & vbCrLf
      selectPlanSqlString &= "        (" & vbCrLf
      selectPlanSqlString &= "            (" & vbCrLf
      selectPlanSqlString &= "                SELECT DISTINCT" & vbCrLf
      ' Mirrors the D-side chain's format but reads the D columns, so these entries describe the
      ' targets of links rather than their sources.
      selectPlanSqlString &= "                    ';' + CAST(DId AS VARCHAR) + '^' + DCode + '^' + CAST(DTypeId AS VARCHAR) + '^' + CAST(DIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE DStatus END" & vbCrLf
      selectPlanSqlString &= "                FROM DocumentExport" & vbCrLf
      selectPlanSqlString &= "                WHERE" & vbCrLf
      selectPlanSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
      selectPlanSqlString &= "                    ParentId IS NULL AND" & vbCrLf
      ' Same filter as the document's own entry query, but here the D-side fields are read, and
      ' deleted rows are kept and marked 'E'.
      selectPlanSqlString &= "                    SId = @DocumentId" & vbCrLf
      selectPlanSqlString &= "                FOR XML PATH('')" & vbCrLf
      selectPlanSqlString &= "            ), 1, 1, ''" & vbCrLf
      selectPlanSqlString &= "        ) AS Result"

      DocumentPlanReturnValue = ModelContext.ExecuteScalar(selectPlanSqlString, sqlParams, executeOK)

      ' Failure check for the first S-side level.
      If Not executeOK Then
        ModelContext.LogException(ModelContext.LastException)

        Return Nothing
      End If

      ' The S-side chain also goes deeper only while the previous level returned something.
      If Not IsNothing(DocumentPlanReturnValue) Then
        sqlParams = New Dictionary(Of SqlParameter, Object)
        sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

        ' Second level: D-sides of links whose S-side is any document found at the first S-side
        ' level.
        Dim selectProcedureSqlString As String = String.Empty
        selectProcedureSqlString &= "SELECT" & vbCrLf
        selectProcedureSqlString &= "    STUFF" & vbCrLf
        selectProcedureSqlString &= "        (" & vbCrLf
        selectProcedureSqlString &= "            (" & vbCrLf
        selectProcedureSqlString &= "                SELECT DISTINCT" & vbCrLf
        selectProcedureSqlString &= "                    ';' + CAST(DId AS VARCHAR) + '^' + DCode + '^' + CAST(DTypeId AS VARCHAR) + '^' + CAST(DIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE DStatus END" & vbCrLf
        selectProcedureSqlString &= "                FROM DocumentExport" & vbCrLf
        selectProcedureSqlString &= "                WHERE" & vbCrLf
        selectProcedureSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
        selectProcedureSqlString &= "                    ParentId IS NULL AND" & vbCrLf
        selectProcedureSqlString &= "                    (" & vbCrLf
        ' Each deeper S-side query adds one more "SId IN (SELECT DId ...)" wrapper. The innermost
        ' filter is always SId = @DocumentId.
        selectProcedureSqlString &= "                        SId IN" & vbCrLf
        selectProcedureSqlString &= "                            (" & vbCrLf
        selectProcedureSqlString &= "                                SELECT DISTINCT" & vbCrLf
        selectProcedureSqlString &= "                                    DId" & vbCrLf
        selectProcedureSqlString &= "                                FROM DocumentExport" & vbCrLf
        selectProcedureSqlString &= "                                WHERE" & vbCrLf
        selectProcedureSqlString &= "                                    -- IsDeleted = 0 AND" & vbCrLf
        selectProcedureSqlString &= "                                    ParentId IS NULL AND" & vbCrLf
        selectProcedureSqlString &= "                                    SId = @DocumentId" & vbCrLf
        selectProcedureSqlString &= "                            )" & vbCrLf
        selectProcedureSqlString &= "                    )" & vbCrLf
        selectProcedureSqlString &= "                FOR XML PATH('')" & vbCrLf
        selectProcedureSqlString &= "            ), 1, 1, ''" & vbCrLf
        selectProcedureSqlString &= "        ) AS Result"

        DocumentProceduresReturnValue = ModelContext.ExecuteScalar(selectProcedureSqlString, sqlParams, executeOK)

        ' Failure check for the second S-side level.
        If Not executeOK Then
          ModelContext.LogException(ModelContext.LastException)

          Return Nothing
        End If

        ' Third level runs only if the second S-side level returned something.
        If Not IsNothing(DocumentProceduresReturnValue) Then
          sqlParams = New Dictionary(Of SqlParameter, Object)
          sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

          ' Third level: three nested hops forward from the document, reading the D-side of each
          ' link reached.
          Dim selectProductionPlanningSqlString As String = String.Empty
          selectProductionPlanningSqlString &= "SELECT" & vbCrLf
          selectProductionPlanningSqlString &= "    STUFF" & vbCrLf
          selectProductionPlanningSqlString &= "        (" & vbCrLf
          selectProductionPlanningSqlString &= "            (" & vbCrLf
          selectProductionPlanningSqlString &= "                SELECT DISTINCT" & vbCrLf
          selectProductionPlanningSqlString &= "                    ';' + CAST(DId AS VARCHAR) + '^' + DCode + '^' + CAST(DTypeId AS VARCHAR) + '^' + CAST(DIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE DStatus END" & vbCrLf
          selectProductionPlanningSqlString &= "                FROM DocumentExport" & vbCrLf
          selectProductionPlanningSqlString &= "                WHERE" & vbCrLf
          selectProductionPlanningSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
          selectProductionPlanningSqlString &= "                    ParentId IS NULL AND" & vbCrLf
          selectProductionPlanningSqlString &= "                    (" & vbCrLf
          selectProductionPlanningSqlString &= "                        SId IN" & vbCrLf
          selectProductionPlanningSqlString &= "                            (" & vbCrLf
          selectProductionPlanningSqlString &= "                                SELECT DISTINCT" & vbCrLf
          selectProductionPlanningSqlString &= "                                    DId" & vbCrLf
          selectProductionPlanningSqlString &= "                                 FROM DocumentExport" & vbCrLf
          selectProductionPlanningSqlString &= "                                 WHERE" & vbCrLf
          selectProductionPlanningSqlString &= "                                     -- IsDeleted = 0 AND" & vbCrLf
          selectProductionPlanningSqlString &= "                                     ParentId IS NULL AND" & vbCrLf
          selectProductionPlanningSqlString &= "                                     (" & vbCrLf
          selectProductionPlanningSqlString &= "                                         SId IN" & vbCrLf
          selectProductionPlanningSqlString &= "                                             (" & vbCrLf
          selectProductionPlanningSqlString &= "                                                 SELECT DISTINCT" & vbCrLf
          selectProductionPlanningSqlString &= "                                                     DId" & vbCrLf
          selectProductionPlanningSqlString &= "                                                 FROM DocumentExport" & vbCrLf
          selectProductionPlanningSqlString &= "                                                 WHERE" & vbCrLf
          selectProductionPlanningSqlString &= "                                                     -- IsDeleted = 0 AND" & vbCrLf
          selectProductionPlanningSqlString &= "                                                     ParentId IS NULL AND" & vbCrLf
          selectProductionPlanningSqlString &= "                                                     SId = @DocumentId" & vbCrLf
          selectProductionPlanningSqlString &= "                                             )" & vbCrLf
          selectProductionPlanningSqlString &= "                                     )" & vbCrLf
          selectProductionPlanningSqlString &= "                            )" & vbCrLf
          selectProductionPlanningSqlString &= "                    )" & vbCrLf
          selectProductionPlanningSqlString &= "                FOR XML PATH('')" & vbCrLf
          selectProductionPlanningSqlString &= "            ), 1, 1, ''" & vbCrLf
          selectProductionPlanningSqlString &= "        ) AS Result"

          DocumentProductionPlanningReturnValue = ModelContext.ExecuteScalar(selectProductionPlanningSqlString, sqlParams, executeOK)

          ' Failure check for the third S-side level.
          If Not executeOK Then
            ModelContext.LogException(ModelContext.LastException)

            Return Nothing
          End If

          ' Fourth level runs only if the third returned something.
          If Not IsNothing(DocumentProductionPlanningReturnValue) Then
            sqlParams = New Dictionary(Of SqlParameter, Object)
            sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

            ' Fourth level: four nested hops forward, with deleted rows included and marked 'E'.
            Dim selectWorkInstructionSqlString As String = String.Empty
            selectWorkInstructionSqlString &= "SELECT" & vbCrLf
            selectWorkInstructionSqlString &= "    STUFF" & vbCrLf
            selectWorkInstructionSqlString &= "        (" & vbCrLf
            selectWorkInstructionSqlString &= "            (" & vbCrLf
            selectWorkInstructionSqlString &= "                SELECT DISTINCT" & vbCrLf
            selectWorkInstructionSqlString &= "                    ';' + CAST(DId AS VARCHAR) + '^' + DCode + '^' + CAST(DTypeId AS VARCHAR) + '^' + CAST(DIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE DStatus END" & vbCrLf
            selectWorkInstructionSqlString &= "                FROM DocumentExport" & vbCrLf
            selectWorkInstructionSqlString &= "                WHERE" & vbCrLf
            selectWorkInstructionSqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
            selectWorkInstructionSqlString &= "                    ParentId IS NULL AND" & vbCrLf
            selectWorkInstructionSqlString &= "                    (" & vbCrLf
            selectWorkInstructionSqlString &= "                        SId IN" & vbCrLf
            selectWorkInstructionSqlString &= "                            (" & vbCrLf
            selectWorkInstructionSqlString &= "                                SELECT DISTINCT " & vbCrLf
            selectWorkInstructionSqlString &= "                                    DId" & vbCrLf
            selectWorkInstructionSqlString &= "                                FROM DocumentExport" & vbCrLf
            selectWorkInstructionSqlString &= "                                WHERE" & vbCrLf
            selectWorkInstructionSqlString &= "                                    -- IsDeleted = 0 AND" & vbCrLf
            selectWorkInstructionSqlString &= "                                    ParentId IS NULL AND" & vbCrLf
            selectWorkInstructionSqlString &= "                                    (" & vbCrLf
            selectWorkInstructionSqlString &= "                                        SId IN" & vbCrLf
            selectWorkInstructionSqlString &= "                                            (" & vbCrLf
            selectWorkInstructionSqlString &= "                                                SELECT DISTINCT" & vbCrLf
            selectWorkInstructionSqlString &= "                                                    DId" & vbCrLf
            selectWorkInstructionSqlString &= "                                                FROM DocumentExport" & vbCrLf
            selectWorkInstructionSqlString &= "                                                WHERE" & vbCrLf
            selectWorkInstructionSqlString &= "                                                    -- IsDeleted = 0 AND" & vbCrLf
            selectWorkInstructionSqlString &= "                                                    ParentId IS NULL AND" & vbCrLf
            selectWorkInstructionSqlString &= "                                                    (" & vbCrLf
            selectWorkInstructionSqlString &= "                                                        SId IN" & vbCrLf
            selectWorkInstructionSqlString &= "                                                            (" & vbCrLf
            selectWorkInstructionSqlString &= "                                                                SELECT DISTINCT" & vbCrLf
            selectWorkInstructionSqlString &= "                                                                    DId" & vbCrLf
            selectWorkInstructionSqlString &= "                                                                FROM DocumentExport" & vbCrLf
            selectWorkInstructionSqlString &= "                                                                WHERE" & vbCrLf
            selectWorkInstructionSqlString &= "                                                                    -- IsDeleted = 0 AND" & vbCrLf
            selectWorkInstructionSqlString &= "                                                                    ParentId IS NULL AND" & vbCrLf
            selectWorkInstructionSqlString &= "                                                                    SId = @DocumentId" & vbCrLf
            selectWorkInstructionSqlString &= "                                                            )" & vbCrLf
            selectWorkInstructionSqlString &= "                                                    )" & vbCrLf
            selectWorkInstructionSqlString &= "                                            )" & vbCrLf
            selectWorkInstructionSqlString &= "                                    )" & vbCrLf
            selectWorkInstructionSqlString &= "                            )" & vbCrLf
            selectWorkInstructionSqlString &= "                    )" & vbCrLf
            selectWorkInstructionSqlString &= "                FOR XML PATH('')" & vbCrLf
            selectWorkInstructionSqlString &= "            ), 1, 1, ''" & vbCrLf
            ' The trailing line break after the alias is only whitespace to SQL Server and does
            ' not change the statement.
            selectWorkInstructionSqlString &= "        ) AS Result" & vbCrLf

            DocumentWorkInstructionReturnValue = ModelContext.ExecuteScalar(selectWorkInstructionSqlString, sqlParams, executeOK)

            ' Failure check for the fourth S-side level.
            If Not executeOK Then
              ModelContext.LogException(ModelContext.LastException)

              Return Nothing
            End If

            ' Fifth and deepest S-side level. As in the D-side chain, nothing further away is
            ' queried.
            If Not IsNothing(DocumentWorkInstructionReturnValue) Then
              sqlParams = New Dictionary(Of SqlParameter, Object)
              sqlParams.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)

              ' Five nested hops forward from the document, again driven by the single @DocumentId
              ' parameter.
              Dim selectDeliverySqlString As String = String.Empty
              selectDeliverySqlString &= "SELECT" & vbCrLf
              selectDeliverySqlString &= "    STUFF" & vbCrLf
              selectDeliverySqlString &= "        (" & vbCrLf
              selectDeliverySqlString &= "            (" & vbCrLf
              selectDeliverySqlString &= "                SELECT DISTINCT" & vbCrLf
              selectDeliverySqlString &= "                    ';' + CAST(DId AS VARCHAR) + '^' + DCode + '^' + CAST(DTypeId AS VARCHAR) + '^' + CAST(DIssued AS VARCHAR) + '^' + CASE IsDeleted WHEN 1 THEN 'E' ELSE DStatus END" & vbCrLf
              selectDeliverySqlString &= "                FROM DocumentExport" & vbCrLf
              selectDeliverySqlString &= "                WHERE" & vbCrLf
              selectDeliverySqlString &= "                    -- IsDeleted = 0 AND" & vbCrLf
              selectDeliverySqlString &= "                    ParentId IS NULL AND" & vbCrLf
              selectDeliverySqlString &= "                    (" & vbCrLf
              selectDeliverySqlString &= "                        SId IN" & vbCrLf
              selectDeliverySqlString &= "                            (" & vbCrLf
              selectDeliverySqlString &= "                                SELECT DISTINCT" & vbCrLf
              selectDeliverySqlString &= "                                    DId" & vbCrLf
              selectDeliverySqlString &= "                                FROM DocumentExport" & vbCrLf
              selectDeliverySqlString &= "                                WHERE" & vbCrLf
              selectDeliverySqlString &= "                                    -- IsDeleted = 0 AND" & vbCrLf
              selectDeliverySqlString &= "                                    ParentId IS NULL AND" & vbCrLf
              selectDeliverySqlString &= "                                    (" & vbCrLf
              selectDeliverySqlString &= "                                        SId IN" & vbCrLf
              selectDeliverySqlString &= "                                            (" & vbCrLf
              selectDeliverySqlString &= "                                                SELECT DISTINCT" & vbCrLf
              selectDeliverySqlString &= "                                                    DId" & vbCrLf
              selectDeliverySqlString &= "                                                FROM DocumentExport" & vbCrLf
              selectDeliverySqlString &= "                                                WHERE" & vbCrLf
              selectDeliverySqlString &= "                                                    -- IsDeleted = 0 AND" & vbCrLf
              selectDeliverySqlString &= "                                                    ParentId IS NULL AND" & vbCrLf
              selectDeliverySqlString &= "                                                    (" & vbCrLf
              selectDeliverySqlString &= "                                                        SId IN" & vbCrLf
              selectDeliverySqlString &= "                                                            (" & vbCrLf
              selectDeliverySqlString &= "                                                                SELECT DISTINCT" & vbCrLf
              selectDeliverySqlString &= "                                                                    DId" & vbCrLf
              selectDeliverySqlString &= "                                                                FROM DocumentExport" & vbCrLf
              selectDeliverySqlString &= "                                                                WHERE" & vbCrLf
              selectDeliverySqlString &= "                                                                    -- IsDeleted = 0 AND" & vbCrLf
              selectDeliverySqlString &= "                                                                    ParentId IS NULL AND" & vbCrLf
              selectDeliverySqlString &= "                                                                    (" & vbCrLf
              selectDeliverySqlString &= "                                                                        SId IN" & vbCrLf
              selectDeliverySqlString &= "                                                                            (" & vbCrLf
              selectDeliverySqlString &= "                                                                                SELECT DISTINCT" & vbCrLf
              selectDeliverySqlString &= "                                                                                    DId" & vbCrLf
              selectDeliverySqlString &= "                                                                                FROM DocumentExport" & vbCrLf
              selectDeliverySqlString &= "                                                                                WHERE" & vbCrLf
              selectDeliverySqlString &= "                                                                                    -- IsDeleted = 0 AND" & vbCrLf
              selectDeliverySqlString &= "                                                                                    ParentId IS NULL AND" & vbCrLf
              selectDeliverySqlString &= "                                                                                    SId = @DocumentId" & vbCrLf
              selectDeliverySqlString &= "                                                                            )" & vbCrLf
              selectDeliverySqlString &= "                                                                    )" & vbCrLf
              selectDeliverySqlString &= "                                                            )" & vbCrLf
              selectDeliverySqlString &= "                                                    )" & vbCrLf
              selectDeliverySqlString &= "                                            )" & vbCrLf
              selectDeliverySqlString &= "                                    )" & vbCrLf
              selectDeliverySqlString &= "                            )" & vbCrLf
              selectDeliverySqlString &= "                    )" & vbCrLf
              selectDeliverySqlString &= "                FOR XML PATH('')" & vbCrLf
              selectDeliverySqlString &= "            ), 1, 1, ''" & vbCrLf
              selectDeliverySqlString &= "        ) AS Result"

              DocumentDeliveryReturnValue = ModelContext.ExecuteScalar(selectDeliverySqlString, sqlParams, executeOK)

              ' Last SQL failure check. Past this point no database calls remain, and only parsing
              ' can fail.
              If Not executeOK Then
                ModelContext.LogException(ModelContext.LastException)

                Return Nothing
              End If
            End If
          End If
        End If
      End If

      ' Merging starts with the deepest D-side level and works back toward the document, then runs
      ' through the S-side chain outward. When two holders contain the same type and id, the
      ' holder merged later overwrites the earlier value.
      If Not IsNothing(DocumentEvaluationReturnValue) Then
        ' Entries are split on ';' and their parts on '^', so a code that contains either
        ' character would shift the parts and break the parse.
        For Each d In DocumentEvaluationReturnValue.ToString.Split(";")
          ' dentry holds id, code, type id, issued and status at indices 0 to 4. Each entry must
          ' yield at least five parts for the indexing below.
          Dim dentry = d.ToString.Split("^")

          ' The string parts are converted implicitly to the Integer outer key and the Long inner
          ' key, so a non-numeric type id or id raises a conversion error here.
          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            ' A new type gets its own inner dictionary seeded with this entry. For example,
            ' "15^Q-2^2^0^B" becomes result(2)(15) = "0B@Q-2".
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            ' Assigning through the indexer, rather than calling Add, makes repeats safe: an id
            ' seen earlier under the same type is overwritten instead of throwing a duplicate-key
            ' error.
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Fourth D-side level merged after the fifth, so for a shared type and id its value replaces
      ' the fifth level's.
      If Not IsNothing(DocumentToolingReturnValue) Then
        For Each d In DocumentToolingReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Third D-side level. Same parse and overwrite rule as above.
      If Not IsNothing(DocumentInspectionReturnValue) Then
        For Each d In DocumentInspectionReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Second D-side level.
      If Not IsNothing(DocumentQualityStandardReturnValue) Then
        For Each d In DocumentQualityStandardReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' First D-side level, the documents linked directly to this one as sources.
      If Not IsNothing(DocumentReturnValue) Then
        For Each d In DocumentReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' The document's own entry holds a single value without ';', so this loop runs once. It
      ' comes after the D-side levels, so it overrides them if the document turned up in its own
      ' trace.
      If Not IsNothing(DocumentQualityReturnValue) Then
        For Each d In DocumentQualityReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' S-side levels are merged after the document's own entry, so for an identical type and id
      ' the S-side value wins, starting with the directly linked targets.
      If Not IsNothing(DocumentPlanReturnValue) Then
        For Each d In DocumentPlanReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Second S-side level. Same parse and overwrite rule.
      If Not IsNothing(DocumentProceduresReturnValue) Then
        For Each d In DocumentProceduresReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Third S-side level.
      If Not IsNothing(DocumentProductionPlanningReturnValue) Then
        For Each d In DocumentProductionPlanningReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Fourth S-side level.
      If Not IsNothing(DocumentWorkInstructionReturnValue) Then
        For Each d In DocumentWorkInstructionReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Fifth S-side level, merged last, so its values take precedence over every earlier holder
      ' for any shared type and id.
      If Not IsNothing(DocumentDeliveryReturnValue) Then
        For Each d In DocumentDeliveryReturnValue.ToString.Split(";")
          Dim dentry = d.ToString.Split("^")

          If Not returnDictionary.ContainsKey(dentry(2)) Then
            returnDictionary.Add(dentry(2), New Dictionary(Of Long, String))
            returnDictionary(dentry(2)).Add(dentry(0), dentry(3) & dentry(4) & "@" & dentry(1))
          Else
            returnDictionary(dentry(2))(dentry(0)) = dentry(3) & dentry(4) & "@" & dentry(1)
          End If
        Next
      End If

      ' Holds every traced document grouped by type, or stays empty if no query produced a
      ' non-Nothing value.
      Return returnDictionary
    End Function

#End Region

  End Class
End Namespace
