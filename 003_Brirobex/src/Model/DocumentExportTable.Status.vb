' Reports, from the DocumentExport link table on SQL Server, how far document lines have been
' carried forward into other documents. Each method builds one T-SQL batch that follows export
' links recursively from a starting document, line by line, and keeps only links whose type is in
' a fixed list. The batch then sums those links per root source document into a line count, a
' billed percentage and a packed per-line string. The first two methods run the batch for one
' document and unpack that string into the ids of lines that reached a kept row. The third returns
' the summary table directly for type 7 documents issued since a date, plus those never exported
' at all. All three pass their batch and a parameter dictionary to ModelContext.ExecuteReader and
' share no state between calls.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Windows.Forms

Namespace Model
    Partial Public Class DocumentExportTable
        Inherits AbstractEntity

#Region "Extended Methods"
        ''' <summary>
        ''' Returns the Documento_Ln line ids of document DocumentID that have at least one kept
        ''' chain row of types 1, 13, 14, 24, 33, 7, 16, 8, 22 or 45. It returns an empty list when
        ''' the query yields no rows, and Nothing when no table comes back, when more than one row
        ''' comes back, or when the Lines string does not parse.
        ''' </summary>
        Public Function DocumentBilledExportStatus(ByVal DocumentID As Long) As List(Of Long)

            Dim bError As Boolean = False
            ' The batch must stay one string because the table variables @T0 and @T1 exist only in
            ' the batch that declares them, and the ';' after the DECLARE is required because WITH
            ' must begin a new statement. The recursive CTE starts from export rows whose source
            ' is @SId. It then keeps finding rows exported from the previous row's target document
            ' and line, and carries the root SID and SLineId through every level so each
            ' descendant stays tied to the original line.
            Dim sSQL As String = String.Empty

            ' Receives @T1, where IsBilled is 1 when SLinesCount equals the count of @T0 rows for
            ' the root, and BilledLinesPercent is that count times 100 over SLinesCount, so 3 rows
            ' over 4 lines gives 75.00. A SLinesCount of 0 is replaced by -1 so the division never
            ' reaches zero, which makes the percent negative: 2 rows then give -200.00.
            Dim BilledGuidesData As DataTable = Nothing
            ' Stays Nothing on every early exit and is created only once a single result row is
            ' known.
            Dim BilledDocumentsIds As List(Of Long) = Nothing

            ' @SId is the only parameter, so DocumentID reaches the server as a bound BigInt
            ' rather than as text in the query. After the CTE, @T0 receives DISTINCT chain rows of
            ' the listed types. Each row's SLinesCount is the largest SLinesCount stored on any
            ' DocumentExport row of its root SID, and decte.* fills @T0 by column position, so the
            ' CTE column order must match Id, SId, SLineId, DTypeId, DLineId.
            Dim SqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)

            'Parameters
            SqlParams.Add(New SqlClient.SqlParameter("@SId", SqlDbType.BigInt), DocumentID)

            'Constructing the query
            '   Preparing the temp table that will be used to join data in final view section
            sSQL &=
                "DECLARE @T0 TABLE (" & vbCrLf &
                "    Id BigInt" & vbCrLf &
                "    , SId BigInt" & vbCrLf &
                "    , SLineId BigInt" & vbCrLf &
                "    , DTypeId Int" & vbCrLf &
                "    , DLineId BigInt" & vbCrLf &
                "    , SLinesCount SmallInt" & vbCrLf &
                ");" & vbCrLf

            '   Preparing the CTE expression
            sSQL &=
                "WITH DocumentExportCTE AS" & vbCrLf &
                "(" & vbCrLf &
                "        SELECT" & vbCrLf &
                "            de0.SId AS [ID]" & vbCrLf &
                "            , de0.SId AS [SID]" & vbCrLf &
                "            , de0.SLineId AS [SLineId]" & vbCrLf &
                "            , de0.STypeId AS [TypeID]" & vbCrLf &
                "            , de0.SLineId AS [LineId]" & vbCrLf &
                "        FROM DocumentExport de0" & vbCrLf &
                "        INNER JOIN Documento_Cb dcb ON de0.SId = dcb.Codigo_Auto" & vbCrLf &
                "        WHERE" & vbCrLf &
                "            de0.SLineId IS NOT NULL" & vbCrLf &
                "            AND de0.SId = @SId" & vbCrLf &
                "            AND" & vbCrLf &
                "            (" & vbCrLf &
                "                (" & vbCrLf &
                "                    de0.SIssued = 1" & vbCrLf &
                "                    AND de0.IsActive = 1" & vbCrLf &
                "                    AND de0.IsDeleted = 0" & vbCrLf &
                "                )" & vbCrLf &
                "                OR de0.IsExportedForce = 1" & vbCrLf &
                "            )" & vbCrLf &
                "    UNION ALL" & vbCrLf &
                "        SELECT" & vbCrLf &
                "            de1.DId AS [ID]" & vbCrLf &
                "            , de2.SId AS [SID]" & vbCrLf &
                "            , de2.SLineId AS [SLineID]" & vbCrLf &
                "            , de1.DTypeId AS [TypeID]" & vbCrLf &
                "            , de1.DLineId AS [LineId]" & vbCrLf &
                "        FROM DocumentExport de1" & vbCrLf &
                "        INNER JOIN DocumentExportCTE de2 ON de1.SId = de2.ID AND de1.SLineId = de2.LineID" & vbCrLf &
                "        WHERE" & vbCrLf &
                "        (" & vbCrLf &
                "            (" & vbCrLf &
                "                de1.IsActive = 1" & vbCrLf &
                "                AND de1.IsDeleted = 0" & vbCrLf &
                "            )" & vbCrLf &
                "            OR de1.IsExportedForce = 1" & vbCrLf &
                "        )" & vbCrLf &
                ")" & vbCrLf

            '   Creating a temp table from CTE expression to improve JOIN performance later on
            '   Also making sure that no duplicate values are inserted in table and that only selected doc. types are inserted
            sSQL &=
                "INSERT INTO @T0" & vbCrLf &
                "    SELECT DISTINCT" & vbCrLf &
                "        decte.*, (SELECT MAX(SLinesCount) FROM DocumentExport WHERE SId = decte.SID) AS [SLinesCount]" & vbCrLf &
                "    FROM DocumentExportCTE decte" & vbCrLf &
                "    WHERE" & vbCrLf &
                "        decte.TypeID IN (1, 13, 14, 24, 33, 7, 16, 8, 22, 45)" & vbCrLf

            '   Preparing the view table for quick SELECTs in future
            sSQL &=
                vbCrLf &
                "DECLARE @T1 TABLE (" & vbCrLf &
                "    Id BigInt" & vbCrLf &
                "    , IsBilled Bit" & vbCrLf &
                "    , LinesCount Int" & vbCrLf &
                "    , BilledLinesCount Int" & vbCrLf &
                "    , BilledLinesPercent Decimal(5,2)" & vbCrLf &
                "    , Lines VARCHAR(8000)" & vbCrLf &
                ")" & vbCrLf &
                "INSERT INTO @T1" & vbCrLf &
                "    SELECT" & vbCrLf &
                "        dt.SId AS [Id]" & vbCrLf &
                "        , CASE WHEN SLinesCount = COUNT(*) THEN 1 ELSE 0 END AS [IsBilled]" & vbCrLf &
                "        , dt.SLinesCount" & vbCrLf &
                "        , COUNT(*) AS [BilledLinesCount]" & vbCrLf &
                "        , CAST(ROUND(CAST(COUNT(*) AS DECIMAL(7,3)) * 100.0 / CAST(CASE WHEN SLinesCount = 0 THEN -1 ELSE SLinesCount END AS DECIMAL(7,3)), 2) AS DECIMAL(6,2)) AS [BilledLinesPercent]" & vbCrLf &
                "        , STUFF" & vbCrLf &
                "        (" & vbCrLf &
                "            (" & vbCrLf &
                "                SELECT DISTINCT" & vbCrLf &
                "                    ';' + CAST(dln.Codigo_Auto AS VARCHAR) + ',' + CAST(MAX(CASE WHEN dln.Codigo_Auto = SLineId THEN 1 ELSE 0 END) AS VARCHAR)" & vbCrLf &
                "                FROM @T0" & vbCrLf &
                "                RIGHT OUTER JOIN Documento_Ln dln ON SId = dln.Codigo" & vbCrLf &
                "                GROUP BY SId, dln.Codigo_Auto" & vbCrLf &
                "                HAVING SId = dt.SId" & vbCrLf &
                "                FOR XML PATH('')" & vbCrLf &
                "            ), 1, 1, ''" & vbCrLf &
                "        ) AS [Lines]" & vbCrLf &
                "        FROM @T0 dt" & vbCrLf &
                "        GROUP BY" & vbCrLf &
                "            dt.SId" & vbCrLf &
                "            , dt.SLinesCount" & vbCrLf &
                "        ORDER BY Id" & vbCrLf &
                "SELECT * FROM @T1" & vbCrLf


            'Get Document Export Status
            BilledGuidesData = ModelContext.ExecuteReader(sSQL, SqlParams, bError)

            If Not bError Then
                ModelContext.LogException(ModelContext.LastException)
                Return Nothing
            End If

            ' Every CTE row keeps SID = @SId, and @T1 groups by SId with one SLinesCount per SId,
            ' so a normal result has zero rows or one; a second row is rejected rather than one
            ' being picked.
            If IsNothing(BilledGuidesData) Then
                ' No table from the reader gives Nothing, which callers can tell apart from the
                ' empty list returned for zero rows.
                Return Nothing

            ElseIf BilledGuidesData.Rows.Count = 0 Then
                'No data found
                Return New List(Of Long)

            ElseIf BilledGuidesData.Rows.Count > 1 Then
                'More than one row is found which is weird in this situation
                Return Nothing

            Else
                'We have a single row!
                BilledDocumentsIds = New List(Of Long)
                Dim Lines As String = String.Empty

                For Each Row As DataRow In BilledGuidesData.Rows
                    ' Only the single-row branch reaches this loop, so it runs once; the column
                    ' value is converted to String on assignment.
                    Lines = Row("Lines")
                Next

                ' '101,1;102,0' splits into '101,1' and '102,0'.
                Dim LinesForDocuments As String() = Lines.Split(";")

                'Now with the case we have a single row which has been returned
                For Each Document_x As String In LinesForDocuments
                    ' '101,1' gives the two elements '101' and '1'; any piece without exactly one
                    ' comma fails the check below.
                    Dim LinesStatus As String() = Document_x.Split(",")

                    'Checking if all items in the array are 2
                    'If they were not, breaking the loop and returning a nothing value
                    If LinesStatus.Count <> 2 Then
                        ' An empty Lines string also ends here. Splitting '' yields one empty
                        ' piece, which splits into a single element, so the method returns Nothing
                        ' instead of an empty list.
                        Return Nothing

                    End If

                    'Checking if first item of an array is long (ID)
                    'Otherwise breaking the loop and returning nothing
                    If Not IsNumeric(LinesStatus(0)) Then
                        ' Guards the String-to-Long conversion that Contains and Add perform on
                        ' this element below.
                        Return Nothing

                    End If

                    '
                    '   ~! THE LOGIC HERE IS A BIT FLAWED
                    '   IT WILL RETURN TRUE IF AT LEAST ONE OF THE ITEM IS EXPORTED PROPERLY
                    '   SINCE THE CODE IS DESIGNED TO SHOW IF THE DOCUMENT HAS BEEN BILLED,
                    '   THIS IS EXACTLY THE POINT. HOWEVER, IN SITUATION WHEN DOCUMENTS ARE
                    '   BEING EXPORTED PARTIALLY, THE ALGORYTHM OF BILLING NEEDS ANOTHER
                    '   VISUALIZATION TO BE USED WHERE AS SEPARATE [IS BILLED] STATUS SHOULD
                    '   BE SET FOR EACH LINE ON PARTIAL LOADS OF DOCUMENTS
                    '
                    If LinesStatus(1) = "1" Then
                        ' The id string is converted to Long for both the lookup and the insert,
                        ' and the Contains check keeps each line id once. For '101,1;102,0' the
                        ' result is a list holding 101.
                        If Not BilledDocumentsIds.Contains(LinesStatus(0)) Then
                            BilledDocumentsIds.Add(LinesStatus(0))

                        End If

                    End If

                Next

                'Just in case everything has gone as planned, returning the object to the user
                Return BilledDocumentsIds

            End If

        End Function

        Public Function DocumentWasExportedFromType6Status(ByVal DocumentID As Long) As List(Of Long)

            Dim bError As Boolean = False
            ' The anchor's ID and SID are the source's SId, not @DId, so the recursion walks
            ' forward from each source line that was exported into @DId, including exports to
            ' other targets.
            Dim sSQL As String = String.Empty

            Dim BilledGuidesData As DataTable = Nothing
            Dim BilledDocumentsIds As List(Of Long) = Nothing

            ' @DId is compared only with DocumentExport.DId in the anchor.
            Dim SqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)

            'Parameters
            SqlParams.Add(New SqlClient.SqlParameter("@DId", SqlDbType.BigInt), DocumentID)

            'Constructing the query
            '   Preparing the temp table that will be used to join data in final view section
            sSQL &=
                "DECLARE @T0 TABLE (" & vbCrLf &
                "    Id BigInt" & vbCrLf &
                "    , SId BigInt" & vbCrLf &
                "    , SLineId BigInt" & vbCrLf &
                "    , DTypeId Int" & vbCrLf &
                "    , DLineId BigInt" & vbCrLf &
                "    , SLinesCount SmallInt" & vbCrLf &
                ");" & vbCrLf

            '   Preparing the CTE expression
            sSQL &=
                "WITH DocumentExportCTE AS" & vbCrLf &
                "(" & vbCrLf &
                "        SELECT" & vbCrLf &
                "            de0.SId AS [ID]" & vbCrLf &
                "            , de0.SId AS [SID]" & vbCrLf &
                "            , de0.SLineId AS [SLineId]" & vbCrLf &
                "            , de0.STypeId AS [TypeID]" & vbCrLf &
                "            , de0.SLineId AS [LineId]" & vbCrLf &
                "        FROM DocumentExport de0" & vbCrLf &
                "        INNER JOIN Documento_Cb dcb ON de0.SId = dcb.Codigo_Auto" & vbCrLf &
                "        WHERE" & vbCrLf &
                "            de0.SLineId IS NOT NULL" & vbCrLf &
                "            AND de0.DId = @DId" & vbCrLf &
                "            AND" & vbCrLf &
                "            (" & vbCrLf &
                "                (" & vbCrLf &
                "                    de0.SIssued = 1" & vbCrLf &
                "                    AND de0.IsActive = 1" & vbCrLf &
                "                    AND de0.IsDeleted = 0" & vbCrLf &
                "                )" & vbCrLf &
                "                OR de0.IsExportedForce = 1" & vbCrLf &
                "            )" & vbCrLf &
                "    UNION ALL" & vbCrLf &
                "        SELECT" & vbCrLf &
                "            de1.DId AS [ID]" & vbCrLf &
                "            , de2.SId AS [SID]" & vbCrLf &
                "            , de2.SLineId AS [SLineID]" & vbCrLf &
                "            , de1.DTypeId AS [TypeID]" & vbCrLf &
                "            , de1.DLineId AS [LineId]" & vbCrLf &
                "        FROM DocumentExport de1" & vbCrLf &
                "        INNER JOIN DocumentExportCTE de2 ON de1.SId = de2.ID AND de1.SLineId = de2.LineID" & vbCrLf &
                "        WHERE" & vbCrLf &
                "        (" & vbCrLf &
                "            (" & vbCrLf &
                "                de1.IsActive = 1" & vbCrLf &
                "                AND de1.IsDeleted = 0" & vbCrLf &
                "            )" & vbCrLf &
                "            OR de1.IsExportedForce = 1" & vbCrLf &
                "        )" & vbCrLf &
                ")" & vbCrLf

            '   Creating a temp table from CTE expression to improve JOIN performance later on
            '   Also making sure that no duplicate values are inserted in table and that only selected doc. types are inserted
            sSQL &=
                "INSERT INTO @T0" & vbCrLf &
                "    SELECT DISTINCT" & vbCrLf &
                "        decte.*, (SELECT MAX(SLinesCount) FROM DocumentExport WHERE SId = decte.SID) AS [SLinesCount]" & vbCrLf &
                "    FROM DocumentExportCTE decte" & vbCrLf &
                "    WHERE" & vbCrLf &
                "        decte.TypeID IN (6)" & vbCrLf

            '   Preparing the view table for quick SELECTs in future
            sSQL &=
                vbCrLf &
                "DECLARE @T1 TABLE (" & vbCrLf &
                "    Id BigInt" & vbCrLf &
                "    , IsBilled Bit" & vbCrLf &
                "    , LinesCount Int" & vbCrLf &
                "    , BilledLinesCount Int" & vbCrLf &
                "    , BilledLinesPercent Decimal(5,2)" & vbCrLf &
                "    , Lines VARCHAR(8000)" & vbCrLf &
                ")" & vbCrLf &
                "INSERT INTO @T1" & vbCrLf &
                "    SELECT" & vbCrLf &
                "        dt.SId AS [Id]" & vbCrLf &
                "        , CASE WHEN SLinesCount = COUNT(*) THEN 1 ELSE 0 END AS [IsBilled]" & vbCrLf &
                "        , dt.SLinesCount" & vbCrLf &
                "        , COUNT(*) AS [BilledLinesCount]" & vbCrLf &
                "        , CAST(ROUND(CAST(COUNT(*) AS DECIMAL(7,3)) * 100.0 / CAST(CASE WHEN SLinesCount = 0 THEN -1 ELSE SLinesCount END AS DECIMAL(7,3)), 2) AS DECIMAL(6,2)) AS [BilledLinesPercent]" & vbCrLf &
                "        , STUFF" & vbCrLf &
                "        (" & vbCrLf &
                "            (" & vbCrLf &
                "                SELECT DISTINCT" & vbCrLf &
                "                    ';' + CAST(dln.Codigo_Auto AS VARCHAR) + ',' + CAST(MAX(CASE WHEN dln.Codigo_Auto = SLineId THEN 1 ELSE 0 END) AS VARCHAR)" & vbCrLf &
                "                FROM @T0" & vbCrLf &
                "                RIGHT OUTER JOIN Documento_Ln dln ON SId = dln.Codigo" & vbCrLf &
                "                GROUP BY SId, dln.Codigo_Auto" & vbCrLf &
                "                HAVING SId = dt.SId" & vbCrLf &
                "                FOR XML PATH('')" & vbCrLf &
                "            ), 1, 1, ''" & vbCrLf &
                "        ) AS [Lines]" & vbCrLf &
                "        FROM @T0 dt" & vbCrLf &
                "        GROUP BY" & vbCrLf &
                "            dt.SId" & vbCrLf &
                "            , dt.SLinesCount" & vbCrLf &
                "        ORDER BY Id" & vbCrLf &
                "SELECT * FROM @T1" & vbCrLf


            'Get Document Export Status
            BilledGuidesData = ModelContext.ExecuteReader(sSQL, SqlParams, bError)

            If Not bError Then
                ModelContext.LogException(ModelContext.LastException)
                Return Nothing
            End If

            ' Several source documents can have been exported into @DId, each giving its own @T1
            ' row; that case returns Nothing in the branch below.
            If IsNothing(BilledGuidesData) Then
                Return Nothing

            ElseIf BilledGuidesData.Rows.Count = 0 Then
                'No data found
                Return New List(Of Long)

            ElseIf BilledGuidesData.Rows.Count > 1 Then
                'More than one row is found which is weird in this situation
                Return Nothing

            Else
                'We have a single row!
                BilledDocumentsIds = New List(Of Long)
                Dim Lines As String = String.Empty

                For Each Row As DataRow In BilledGuidesData.Rows
                    Lines = Row("Lines")
                Next

                ' Parsed exactly as in DocumentBilledExportStatus; the ids are Documento_Ln lines
                ' of the single source document found.
                Dim LinesForDocuments As String() = Lines.Split(";")

                'Now with the case we have a single row which has been returned
                For Each Document_x As String In LinesForDocuments
                    Dim LinesStatus As String() = Document_x.Split(",")

                    'Checking if all items in the array are 2
                    'If they were not, breaking the loop and returning a nothing value
                    If LinesStatus.Count <> 2 Then
                        Return Nothing

                    End If

                    'Checking if first item of an array is long (ID)
                    'Otherwise breaking the loop and returning nothing
                    If Not IsNumeric(LinesStatus(0)) Then
                        Return Nothing

                    End If

                    '
                    '   ~! THE LOGIC HERE IS A BIT FLAWED
                    '   IT WILL RETURN TRUE IF AT LEAST ONE OF THE ITEM IS EXPORTED PROPERLY
                    '   SINCE THE CODE IS DESIGNED TO SHOW IF THE DOCUMENT HAS BEEN BILLED,
                    '   THIS IS EXACTLY THE POINT. HOWEVER, IN SITUATION WHEN DOCUMENTS ARE
                    '   BEING EXPORTED PARTIALLY, THE ALGORYTHM OF BILLING NEEDS ANOTHER
                    '   VISUALIZATION TO BE USED WHERE AS SEPARATE [IS BILLED] STATUS SHOULD
                    '   BE SET FOR EACH LINE ON PARTIAL LOADS OF DOCUMENTS
                    '
                    If LinesStatus(1) = "1" Then
                        ' Adds each line id with flag '1' once, converting the string to Long as
                        ' above.
                        If Not BilledDocumentsIds.Contains(LinesStatus(0)) Then
                            BilledDocumentsIds.Add(LinesStatus(0))

                        End If

                    End If

                Next

                'Just in case everything has gone as planned, returning the object to the user
                Return BilledDocumentsIds

            End If

        End Function

        ''' <summary>
        ''' Returns rows for type 7 documents issued on or after beginDate that are not fully
        ''' carried into rows of types 1, 13 or 45. The columns are Id, Code, IssueDate, IssueDays,
        ''' IsBilled, LinesCount, BilledLinesCount, BilledLinesPercent and Lines. It returns Nothing
        ''' when the reader gives no table.
        ''' </summary>
        Public Function DocumentShippingGuideStatusToBill(ByVal beginDate As Date) As DataTable

            Dim bError As Boolean = False
            ' @BeginDateTime bounds DataEmissao in both parts of the final union.
            Dim SqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)
            Dim Data As DataTable = Nothing
            ' The final result unions two sets. The first is @T1 roots with IsBilled 0 and a
            ' non-blank Lines. The second is type 7 headers with no DocumentExport row naming them
            ' as source, with Emitir = 1 and InvoiceStatus not 'A'; these report zero billed lines
            ' and every line flagged 0. UNION drops rows identical in both sets, and IssueDays
            ' counts day boundaries crossed, so a document issued yesterday shows 1.
            Dim sSQL As String = String.Empty

            'SQL Parameters
            SqlParams.Add(New SqlClient.SqlParameter("@BeginDateTime", SqlDbType.DateTime), beginDate)


            ' The chain is built as in the other methods but also carries DIssued. The anchor
            ' takes only issued, active type 7 sources dated from @BeginDateTime, with no
            ' IsExportedForce alternative. In @T1 only rows with DIssued = 1 count, so 4 lines
            ' with 3 issued rows give BilledLinesCount 3, IsBilled 0 and 75.00. A root with no
            ' issued rows gets a NULL Lines value, and LEN of NULL is not greater than 0, so the
            ' final WHERE drops it.
            sSQL &=
                "DECLARE @T0 TABLE (" & vbCrLf &
                "    Id BigInt" & vbCrLf &
                "    , SId BigInt" & vbCrLf &
                "    , SLineId BigInt" & vbCrLf &
                "    , DTypeId Int" & vbCrLf &
                "    , DLineId BigInt" & vbCrLf &
                "    , DIssued Bit" & vbCrLf &
                "    , SLinesCount SmallInt" & vbCrLf &
                ");" & vbCrLf &
                "WITH DocumentExportCTE AS" & vbCrLf &
                "(" & vbCrLf &
                "        SELECT" & vbCrLf &
                "            de0.SId AS [ID]" & vbCrLf &
                "            , de0.SId AS [SID]" & vbCrLf &
                "            , de0.SLineId AS [SLineId]" & vbCrLf &
                "            , de0.STypeId AS [TypeID]" & vbCrLf &
                "            , de0.SLineId AS [LineId]" & vbCrLf &
                "            , de0.DIssued AS [Issued]" & vbCrLf &
                "        FROM DocumentExport de0" & vbCrLf &
                "        INNER JOIN Documento_Cb dcb ON de0.SId = dcb.Codigo_Auto" & vbCrLf &
                "        WHERE" & vbCrLf &
                "            de0.SLineId IS NOT NULL" & vbCrLf &
                "            AND de0.STypeId = 7" & vbCrLf &
                "            AND dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105)" & vbCrLf &
                "            AND de0.SIssued = 1" & vbCrLf &
                "            AND de0.IsActive = 1" & vbCrLf &
                "            AND de0.IsDeleted = 0" & vbCrLf &
                "    UNION ALL" & vbCrLf &
                "        SELECT" & vbCrLf &
                "            de1.DId AS [ID]" & vbCrLf &
                "            , de2.SId AS [SID]" & vbCrLf &
                "            , de2.SLineId AS [SLineID]" & vbCrLf &
                "            , de1.DTypeId AS [TypeID]" & vbCrLf &
                "            , de1.DLineId AS [LineId]" & vbCrLf &
                "            , de1.DIssued AS [Issued]" & vbCrLf &
                "        FROM DocumentExport de1" & vbCrLf &
                "        INNER JOIN DocumentExportCTE de2 ON de1.SId = de2.ID AND de1.SLineId = de2.LineID" & vbCrLf &
                "        WHERE" & vbCrLf &
                "        (" & vbCrLf &
                "            (" & vbCrLf &
                "                de1.IsActive = 1" & vbCrLf &
                "                AND de1.IsDeleted = 0" & vbCrLf &
                "            )" & vbCrLf &
                "            OR de1.IsExportedForce = 1" & vbCrLf &
                "        )" & vbCrLf &
                ")" & vbCrLf &
                "INSERT INTO @T0" & vbCrLf &
                "    SELECT DISTINCT" & vbCrLf &
                "        decte.*, (SELECT MAX(SLinesCount) FROM DocumentExport WHERE SId = decte.SID) AS [SLinesCount]" & vbCrLf &
                "    FROM DocumentExportCTE decte" & vbCrLf &
                "    WHERE" & vbCrLf &
                "        decte.TypeID IN (1, 13, 45)" & vbCrLf &
                vbCrLf &
                "DECLARE @T1 TABLE (" & vbCrLf &
                "    Id BigInt" & vbCrLf &
                "    , IsBilled Bit" & vbCrLf &
                "    , LinesCount Int" & vbCrLf &
                "    , BilledLinesCount Int" & vbCrLf &
                "    , BilledLinesPercent Decimal(5,2)" & vbCrLf &
                "    , Lines VARCHAR(8000)" & vbCrLf &
                ")" & vbCrLf &
                "INSERT INTO @T1" & vbCrLf &
                "    SELECT" & vbCrLf &
                "        dt.SId AS [Id]" & vbCrLf &
                "        , CASE WHEN SLinesCount = (SELECT COUNT(*) FROM (SELECT SId FROM @T0 WHERE DIssued = 1 AND SId = dt.SId) dtblc) THEN 1 ELSE 0 END AS [IsBilled]" & vbCrLf &
                "        , dt.SLinesCount" & vbCrLf &
                "        , (SELECT COUNT(*) FROM (SELECT SId FROM @T0 WHERE DIssued = 1 AND SId = dt.SId) dtblc) AS [BilledLinesCount]" & vbCrLf &
                "        , CAST(ROUND(CAST((SELECT COUNT(*) FROM (SELECT SId FROM @T0 WHERE DIssued = 1 AND SId = dt.SId) dtblc) AS DECIMAL(7,3)) * 100.0 / CAST(CASE WHEN SLinesCount = 0 THEN -1 ELSE SLinesCount END AS DECIMAL(7,3)), 2) AS DECIMAL(6,2)) AS [BilledLinesPercent]" & vbCrLf &
                "        , STUFF" & vbCrLf &
                "        (" & vbCrLf &
                "            (" & vbCrLf &
                "                SELECT DISTINCT" & vbCrLf &
                "                    ';' + CAST(dln.Codigo_Auto AS VARCHAR) + ',' + CAST(CASE WHEN MAX(CAST(DIssued AS INT)) = 0 THEN 0 ELSE MAX(CASE WHEN dln.Codigo_Auto = SLineId THEN 1 ELSE 0 END) END AS VARCHAR)" & vbCrLf &
                "                FROM (SELECT * FROM @T0 t0 WHERE t0.DIssued = 1 AND t0.SId = dt.SId) dtblc" & vbCrLf &
                "                RIGHT OUTER JOIN Documento_Ln dln ON dtblc.SId = dln.Codigo" & vbCrLf &
                "                GROUP BY dtblc.SId, dln.Codigo_Auto" & vbCrLf &
                "                HAVING dtblc.SId = dt.SId" & vbCrLf &
                "                FOR XML PATH('')" & vbCrLf &
                "            ), 1, 1, ''" & vbCrLf &
                "        ) AS [Lines]" & vbCrLf &
                "        FROM @T0 dt" & vbCrLf &
                "        GROUP BY" & vbCrLf &
                "            dt.SId" & vbCrLf &
                "            , dt.SLinesCount" & vbCrLf &
                "        ORDER BY Id" & vbCrLf &
                vbCrLf &
                "        SELECT t1.Id, dcb.Codigo AS [Code], dcb.DataEmissao AS [IssueDate], DATEDIFF(DAY, dcb.DataEmissao, GETDATE()) AS [IssueDays], t1.IsBilled, t1.LinesCount, t1.BilledLinesCount, t1.BilledLinesPercent, t1.Lines FROM @T1 t1" & vbCrLf &
                "        LEFT OUTER JOIN Documento_Cb dcb ON t1.Id = dcb.Codigo_Auto" & vbCrLf &
                "        WHERE t1.IsBilled = 0 AND LEN(LTRIM(RTRIM(t1.Lines))) > 0" & vbCrLf &
                "    UNION" & vbCrLf &
                "        SELECT DISTINCT" & vbCrLf &
                "            dcb.Codigo_Auto AS [ID]" & vbCrLf &
                "            , dcb.Codigo AS [Code]" & vbCrLf &
                "            , dcb.DataEmissao AS [IssueDate]" & vbCrLf &
                "            , DATEDIFF(DAY, dcb.DataEmissao, GETDATE()) AS [IssueDays]" & vbCrLf &
                "            , 0 AS [IsBilled]" & vbCrLf &
                "            , (SELECT COUNT(*) FROM Documento_Ln dln WHERE dln.Codigo = dcb.Codigo_Auto) AS [LinesCount]" & vbCrLf &
                "            , 0 AS [BilledLinesCount]" & vbCrLf &
                "            , 0 AS [BilledLinesPercent]" & vbCrLf &
                "            , STUFF" & vbCrLf &
                "            (" & vbCrLf &
                "                (" & vbCrLf &
                "                    SELECT DISTINCT" & vbCrLf &
                "                        ';' + CAST(dln.Codigo_Auto AS VARCHAR) + ',' + CAST(0 AS VARCHAR)" & vbCrLf &
                "                    FROM Documento_Ln dln" & vbCrLf &
                "                    WHERE dln.Codigo = dcb.Codigo_Auto" & vbCrLf &
                "                    ORDER BY ';' + CAST(dln.Codigo_Auto AS VARCHAR) + ',' + CAST(0 AS VARCHAR)" & vbCrLf &
                "                    FOR XML PATH('')" & vbCrLf &
                "                ), 1, 1, ''" & vbCrLf &
                "            ) AS [Lines]" & vbCrLf &
                "        FROM Documento_Cb dcb" & vbCrLf &
                "        LEFT OUTER JOIN DocumentExport de ON de.SId = dcb.Codigo_Auto" & vbCrLf &
                "    " & vbTab & "WHERE" & vbCrLf &
                "    " & vbTab & "    de.SId IS NULL AND de.DId IS NULL" & vbCrLf &
                "    " & vbTab & vbTab & "AND dcb.Tipo_Doc = 7" & vbCrLf &
                "    " & vbTab & vbTab & "AND dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105)" & vbCrLf &
                "    " & vbTab & vbTab & "AND dcb.InvoiceStatus  <> 'A'" & vbCrLf &
                "    " & vbTab & vbTab & "AND dcb.Emitir = 1" & vbCrLf &
                "ORDER BY dcb.DataEmissao ASC" & vbCrLf

            Data = ModelContext.ExecuteReader(sSQL, SqlParams, bError)
            If Not bError Then
                ModelContext.LogException(ModelContext.LastException)
                Return Nothing
            End If

            If IsNothing(Data) Then
                Return Nothing
            End If

            ' The table goes to the caller unchanged, so its column names are the aliases of the
            ' final SELECT.
            Return Data

        End Function
#End Region

    End Class
End Namespace
