' Reports how far lines of one document type have been carried through the DocumentExport link
' rows, and looks up the link row for a single line by its DLineId. DocumentSLineId reads one
' active, undeleted row whose DLineId matches a line. It returns that row's SLineId and passes
' STypeId and the row Id back through ByRef parameters. DocumentExportedStatus2 builds a recursive
' query that starts from lines of one STypeId in a date range, follows each link row to the lines
' reached from them, and summarises the reached lines per root SId and TypeID group. Both methods
' run their SQL through ModelContext and log ModelContext.LastException when the call reports
' failure.
Imports System.Data
Imports System.Data.SqlClient
Imports Brirobex.DataAccessLayer
Imports Brirobex.Utils

Namespace Model

    Partial Public Class DocumentExportTable
        Inherits AbstractEntity

#Region " Support Functions "

        ''' <summary>
        ''' Returns -1 when the line or its EntityId is missing or the query fails, and 0 when no
        ''' matching active row exists. Otherwise it returns the row's SLineId and writes STypeId
        ''' and the row Id to the ByRef parameters. In the -1 and 0 cases the ByRef parameters keep
        ''' whatever the caller passed, so callers relying on the -1 defaults must check the return
        ''' value first.
        ''' </summary>
        Public Function DocumentSLineId(ByVal documentoLnD As DocumentoLnTable, Optional ByRef documentSTypeId As Integer = -1, Optional ByRef documentExportId As Long = -1) As Long

            If IsNothing(documentoLnD) Then

                Return -1

            End If

            ' A line without EntityId has no value to compare with DLineId, so it is treated like
            ' a missing line.
            If IsNothing(documentoLnD.EntityId) Then

                Return -1

            End If

            Dim query As String
            Dim queryParameters As Dictionary(Of SqlParameter, Object)
            Dim readResult As Object

            Dim readSuccess As Boolean

            ' The three columns are packed into one semicolon-separated string so a single scalar
            ' read can return them all. If any of them is NULL, the concatenation is NULL and the
            ' method returns 0.
            query = "SELECT DISTINCT CAST(SLineId AS VARCHAR) + ';' + CAST(STypeId AS VARCHAR) + ';' + CAST(Id AS VARCHAR) FROM " & TableName &
                " WHERE IsActive = 1 AND IsDeleted = 0 AND DLineId = @DLineId"

            queryParameters = New Dictionary(Of SqlParameter, Object)()
            queryParameters.Add(New SqlParameter("@DLineId", SqlDbType.BigInt), documentoLnD.EntityId)

            readResult = ModelContext.ExecuteScalar(query, queryParameters, readSuccess)

            If Not readSuccess Then
                ModelContext.LogException(ModelContext.LastException)
                Return -1
            End If

            ' No row, or a NULL result, is reported as 0, which keeps it apart from the -1 failure
            ' value.
            If IsNothing(readResult) OrElse IsDBNull(readResult) Then
                Return 0
            End If

            ' The parts follow the SELECT order: index 0 is SLineId, 1 is STypeId and 2 is Id.
            ' Example: "120;3;45" returns 120 and sets documentSTypeId to 3 and documentExportId
            ' to 45.
            Dim readResultElements() As String = readResult.ToString().Split(";"c)

            Dim sLineId As Long = CLng(readResultElements(0))
            documentSTypeId = CInt(readResultElements(1))
            documentExportId = CLng(readResultElements(2))
            Return sLineId

        End Function

#End Region

        ''' <summary>
        ''' Returns one row per root SId with SLinesCount, plus three columns for each of six TypeID
        ''' groups: a completeness flag, the count of lines reached and their percentage of
        ''' SLinesCount. Groups with no reached lines show 0 in all three columns. Nothing is
        ''' returned when the query fails or yields no table.
        ''' </summary>
        Public Function DocumentExportedStatus2(ByVal beginDate As DateTime, ByVal endDate As DateTime, ByVal documentType As DocumentoCbTable.TipoDocumento) As DataTable

            Dim query As String
            Dim queryParameters As Dictionary(Of SqlClient.SqlParameter, Object)

            Dim result As DataTable
            Dim readSuccess As Boolean

            queryParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
            ' The range is inclusive at both ends because the query uses >= and <=. An endDate at
            ' 00:00 therefore leaves out later rows on that day.
            queryParameters.Add(New SqlClient.SqlParameter("@BeginDateTime", SqlDbType.DateTime), beginDate)
            queryParameters.Add(New SqlClient.SqlParameter("@EndDateTime", SqlDbType.DateTime), endDate)
            ' documentType is sent as its integer value and compared with STypeId, so only rows of
            ' that type start the walk.
            queryParameters.Add(New SqlClient.SqlParameter("@Tipo_Doc", SqlDbType.Int), documentType)

            result = Nothing

            query = String.Empty

            ' The CTE is recursive. The part before UNION ALL picks the root lines, and the part
            ' after it repeats on its own output until no more linked rows match. Every row keeps
            ' the root's SId in [SID], which later ties all reached lines back to one root.
            query = query & "WITH DocumentExportCTE AS" & vbNewLine
            query = query & "(" & vbNewLine
            ' QUERY PARTE CHILD DELLA CTE
            query = query & "        SELECT" & vbNewLine
            query = query & "            de0.SId AS [ID]" & vbNewLine
            query = query & "            , de0.SId AS [SID]" & vbNewLine
            ' Root rows carry the root's own type. When @Tipo_Doc falls in one of the six groups,
            ' that group also counts the root's own lines.
            query = query & "            , de0.STypeId AS [TypeID]" & vbNewLine
            query = query & "            , de0.SLineId AS [LineId]" & vbNewLine
            query = query & "        FROM DocumentExport de0" & vbNewLine
            query = query & "        WHERE" & vbNewLine
            ' Root rows need an SLineId because the recursive join matches on it. Rows with
            ' IsExportedForce = 1 are taken even when inactive or deleted.
            query = query & "            de0.SLineId IS NOT NULL" & vbNewLine
            query = query & "            AND de0.STypeId = @Tipo_Doc" & vbNewLine
            query = query & "            AND de0.SIssuedDate >= CONVERT(DATETIME, @BeginDateTime, 105)" & vbNewLine
            query = query & "            AND de0.SIssuedDate <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
            query = query & "            AND" & vbNewLine
            query = query & "            (" & vbNewLine
            query = query & "                (" & vbNewLine
            query = query & "                    de0.IsActive = 1" & vbNewLine
            query = query & "                    AND de0.IsDeleted = 0" & vbNewLine
            query = query & "                )" & vbNewLine
            query = query & "                OR de0.IsExportedForce = 1" & vbNewLine
            query = query & "            )" & vbNewLine
            query = query & "    UNION ALL" & vbNewLine
            ' QUERY PARTE FATHER DELLA CTE
            query = query & "        SELECT" & vbNewLine
            query = query & "            de1.DId AS [ID]" & vbNewLine
            query = query & "            , de2.SId AS [SID]" & vbNewLine
            query = query & "            , de1.DTypeId AS [TypeID]" & vbNewLine
            query = query & "            , de1.DLineId AS [LineId]" & vbNewLine
            query = query & "        FROM DocumentExport de1" & vbNewLine
            ' Both document and line must match, so the walk follows individual lines rather than
            ' whole documents.
            query = query & "        INNER JOIN DocumentExportCTE de2 ON de1.SId = de2.ID AND de1.SLineId = de2.LineID" & vbNewLine
            query = query & "        WHERE" & vbNewLine
            query = query & "            (" & vbNewLine
            query = query & "                (" & vbNewLine
            query = query & "                    de1.IsActive = 1" & vbNewLine
            query = query & "                    AND de1.IsDeleted = 0" & vbNewLine
            query = query & "                )" & vbNewLine
            query = query & "                OR de1.IsExportedForce = 1" & vbNewLine
            query = query & "            )" & vbNewLine
            query = query & ")" & vbNewLine

            ' The outer level turns the per-type rows into one row per root. Each type row fills
            ' only its own group's columns and leaves the others NULL. MAX keeps the non-NULL
            ' value, and ISNULL turns groups with no rows into 0.
            query = query & "SELECT" & vbNewLine
            query = query & "    dtg.SID AS [ID]" & vbNewLine
            query = query & "    , dtg.SLinesCount" & vbNewLine
            ' When two TypeIDs of the same group are both reached, MAX keeps the larger count and
            ' percentage instead of a sum. The flag is 1 if either type covers all lines. Example:
            ' 4 lines of type 3 and 2 lines of type 5 give ExportedOPLinesCount 4.
            query = query & "    , ISNULL(MAX(IsExportedOP), 0) AS IsExportedOP" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedOPLinesCount), 0) AS ExportedOPLinesCount" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedOPLinesPercent), 0) AS ExportedOPLinesPercent" & vbNewLine
            query = query & "    , ISNULL(MAX(IsExportedGRM), 0)AS IsExportedGRM" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedGRMLinesCount), 0) AS ExportedGRMLinesCount" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedGRMLinesPercent), 0) AS ExportedGRMLinesPercent" & vbNewLine
            query = query & "    , ISNULL(MAX(IsExportedGT), 0) AS IsExportedGT" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedGTLinesCount), 0) AS ExportedGTLinesCount" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedGTLinesPercent), 0) AS ExportedGTLinesPercent" & vbNewLine
            query = query & "    , ISNULL(MAX(IsExportedGTO), 0) AS IsExportedGTO" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedGTOLinesCount), 0) AS ExportedGTOLinesCount" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedGTOLinesPercent), 0) AS ExportedGTOLinesPercent" & vbNewLine
            query = query & "    , ISNULL(MAX(IsExportedFT), 0) AS IsExportedFT" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedFTLinesCount), 0) AS ExportedFTLinesCount" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedFTLinesPercent), 0) AS ExportedFTLinesPercent" & vbNewLine
            query = query & "    , ISNULL(MAX(IsExportedNTC), 0) AS IsExportedNTC" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedNTCLinesCount), 0) AS ExportedNTCLinesCount" & vbNewLine
            query = query & "    , ISNULL(MAX(ExportedNTCLinesPercent), 0) AS ExportedNTCLinesPercent" & vbNewLine
            query = query & "FROM" & vbNewLine
            query = query & "(" & vbNewLine
            query = query & "    SELECT" & vbNewLine
            query = query & "        dt.SID, dt.SLinesCount" & vbNewLine
            ' The flag is 1 only when the lines reached for that TypeID equal the root's
            ' SLinesCount exactly, and 0 for fewer or more. A TypeID outside the group gives NULL,
            ' which the outer MAX ignores.
            query = query & "        , CASE WHEN dt.TypeID = 3 OR dt.TypeID = 4 OR dt.TypeID = 5 OR dt.TypeID = 6 THEN" & vbNewLine
            query = query & "            CASE WHEN dt.LinesCount = dt.SLinesCount THEN 1 ELSE 0 END" & vbNewLine
            query = query & "        END AS [IsExportedOP]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 7 OR dt.TypeID = 16 THEN" & vbNewLine
            query = query & "            CASE WHEN dt.LinesCount = dt.SLinesCount THEN 1 ELSE 0 END" & vbNewLine
            query = query & "        END AS [IsExportedGRM]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 8 OR dt.TypeID = 22 THEN" & vbNewLine
            query = query & "            CASE WHEN dt.LinesCount = dt.SLinesCount THEN 1 ELSE 0 END" & vbNewLine
            query = query & "        END AS [IsExportedGT]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 9 THEN" & vbNewLine
            query = query & "            CASE WHEN dt.LinesCount = dt.SLinesCount THEN 1 ELSE 0 END" & vbNewLine
            query = query & "        END AS [IsExportedGTO]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 1 OR dt.TypeID = 13 OR dt.TypeID = 14 OR dt.TypeID = 24 OR dt.TypeID = 33 OR dt.TypeID = 45 THEN" & vbNewLine
            query = query & "            CASE WHEN dt.LinesCount = dt.SLinesCount THEN 1 ELSE 0 END" & vbNewLine
            query = query & "        END AS [IsExportedFT]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 11 OR dt.TypeID = 18 OR dt.TypeID = 34 THEN" & vbNewLine
            query = query & "            CASE WHEN dt.LinesCount = dt.SLinesCount THEN 1 ELSE 0 END" & vbNewLine
            query = query & "        END AS [IsExportedNTC]" & vbNewLine
            ' The count is the number of distinct lines reached for that TypeID, not a sum over
            ' the group.
            query = query & "        , CASE WHEN dt.TypeID = 3 OR dt.TypeID = 4 OR dt.TypeID = 5 OR dt.TypeID = 6 THEN" & vbNewLine
            query = query & "            dt.LinesCount" & vbNewLine
            query = query & "        END AS [ExportedOPLinesCount]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 7 OR dt.TypeID = 16 THEN" & vbNewLine
            query = query & "            dt.LinesCount" & vbNewLine
            query = query & "        END AS [ExportedGRMLinesCount]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 8 OR dt.TypeID = 22 THEN" & vbNewLine
            query = query & "            dt.LinesCount" & vbNewLine
            query = query & "        END AS [ExportedGTLinesCount]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 9 THEN" & vbNewLine
            query = query & "            dt.LinesCount" & vbNewLine
            query = query & "        END AS [ExportedGTOLinesCount]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 1 OR dt.TypeID = 13 OR dt.TypeID = 14 OR dt.TypeID = 24 OR dt.TypeID = 33 OR dt.TypeID = 45 THEN" & vbNewLine
            query = query & "            dt.LinesCount" & vbNewLine
            query = query & "        END AS [ExportedFTLinesCount]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 11 OR dt.TypeID = 18 OR dt.TypeID = 34 THEN" & vbNewLine
            query = query & "            dt.LinesCount" & vbNewLine
            query = query & "        END AS [ExportedNTCLinesCount]" & vbNewLine
            ' The percentage is rounded to two decimals before the cast, and DECIMAL(5,2) holds
            ' values up to 999.99.
            query = query & "        , CASE WHEN dt.TypeID = 3 OR dt.TypeID = 4 OR dt.TypeID = 5 OR dt.TypeID = 6 THEN" & vbNewLine
            ' Example: 7 of 8 lines gives 87.50. SLinesCount must not be zero.
            query = query & "            CAST(ROUND(dt.LinesCount * 100.0 / dt.SLinesCount, 2) AS DECIMAL(5,2))" & vbNewLine
            query = query & "        END AS [ExportedOPLinesPercent]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 7 OR dt.TypeID = 16 THEN" & vbNewLine
            query = query & "            CAST(ROUND(dt.LinesCount * 100.0 / dt.SLinesCount, 2) AS DECIMAL(5,2))" & vbNewLine
            query = query & "        END AS [ExportedGRMLinesPercent]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 8 OR dt.TypeID = 22 THEN" & vbNewLine
            query = query & "            CAST(ROUND(dt.LinesCount * 100.0 / dt.SLinesCount, 2) AS DECIMAL(5,2))" & vbNewLine
            query = query & "        END AS [ExportedGTLinesPercent]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 9 THEN" & vbNewLine
            query = query & "            CAST(ROUND(dt.LinesCount * 100.0 / dt.SLinesCount, 2) AS DECIMAL(5,2))" & vbNewLine
            query = query & "        END AS [ExportedGTOLinesPercent]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 1 OR dt.TypeID = 13 OR dt.TypeID = 14 OR dt.TypeID = 24 OR dt.TypeID = 33 OR dt.TypeID = 45 THEN" & vbNewLine
            ' This group alone uses DECIMAL(6,2), which holds values up to 9999.99.
            query = query & "            CAST(ROUND(dt.LinesCount * 100.0 / dt.SLinesCount, 2) AS DECIMAL(6,2))" & vbNewLine
            query = query & "        END AS [ExportedFTLinesPercent]" & vbNewLine
            query = query & "        , CASE WHEN dt.TypeID = 11 OR dt.TypeID = 18 OR dt.TypeID = 34 THEN" & vbNewLine
            query = query & "            CAST(ROUND(dt.LinesCount * 100.0 / dt.SLinesCount, 2) AS DECIMAL(5,2))" & vbNewLine
            query = query & "        END AS [ExportedNTCLinesPercent]" & vbNewLine
            query = query & "    FROM" & vbNewLine
            query = query & "    (" & vbNewLine
            query = query & "        SELECT" & vbNewLine
            ' Counts the lines reached per root and TypeID. SLinesCount depends only on SID, so
            ' MAX merely carries it through GROUP BY.
            query = query & "            decteg.SID, decteg.TypeID, MAX(decteg.SLinesCount) AS [SLinesCount], COUNT(*) AS [LinesCount]" & vbNewLine
            query = query & "        FROM" & vbNewLine
            query = query & "        (" & vbNewLine
            query = query & "            SELECT DISTINCT" & vbNewLine
            ' DISTINCT drops rows the UNION ALL recursion produced more than once through
            ' different paths, so COUNT(*) counts each line once. SLinesCount is the largest value
            ' stored on any DocumentExport row with that SId, whether or not the row is active.
            query = query & "                decte.*, (SELECT MAX(SLinesCount) FROM DocumentExport WHERE SId = decte.SID) AS [SLinesCount]" & vbNewLine
            query = query & "            FROM DocumentExportCTE decte" & vbNewLine
            query = query & "        ) decteg" & vbNewLine
            query = query & "        GROUP BY" & vbNewLine
            query = query & "            decteg.SID, decteg.TypeID" & vbNewLine
            query = query & "    ) dt" & vbNewLine
            query = query & ") dtg" & vbNewLine
            ' SLinesCount must appear in GROUP BY to be selected. It has one value per SID, so it
            ' never splits a root into two rows.
            query = query & "GROUP BY" & vbNewLine
            query = query & "    dtg.SID" & vbNewLine
            query = query & "    , dtg.SLinesCount" & vbNewLine

            ' readSuccess is set by this call and checked before result is used.
            result = ModelContext.ExecuteReader(query, queryParameters, readSuccess)

            ' The error is logged here. Callers get Nothing both on failure and when no table was
            ' produced, so they must check for it before use.
            If Not readSuccess Then
                ModelContext.LogException(ModelContext.LastException)
                Return Nothing
            End If

            If IsNothing(result) Then
                Return Nothing
            End If

            Return result

        End Function

    End Class

End Namespace
