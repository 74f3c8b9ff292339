' Builds a two-way tracking view of one document from the DocumentExport link table. One recursive
' query climbs from the document to the documents linked into it, and a mirrored query descends to
' the documents it links into. Rows that carry a lines count become document entries, keyed by
' type and ID, with a short issued/status/code string. Rows without one become line entries that
' pair the linked line IDs with the linked document codes, each code prefixed by that line's
' quantity from DocumentoLnTable. The line map goes out through the ByRef argument and the
' document map is returned; any failed query or rejected row makes the call return Nothing.
Imports System.Data.SqlClient

Namespace Model

    ''' <summary>
    ''' Classe que representa um documento/guia de remessa exportado.
    ''' </summary>
    Partial Public Class DocumentExportTable
        Inherits AbstractEntity

#Region "Propriedades"

#End Region 'Propriedades
#Region "Construtores e destrutores"

#End Region 'Construtores e destrutores
#Region "Métodos públicos"

        ''' <summary>
        ''' Tracking de documentos.
        ''' </summary>
        Public Function DocumentTracking2(ByVal documentCb As DocumentoCbTable, Optional ByRef linesDic As Dictionary(Of Integer, Dictionary(Of Long, Dictionary(Of Long, KeyValuePair(Of String, String)))) = Nothing) As Dictionary(Of Integer, Dictionary(Of Long, String))

            'Verificar se a instância do documento contém o ID do documento ?
            If IsNothing(documentCb.EntityId) Then
                ' Without an ID there is nothing to bind to @DocumentId, so the method ends before
                ' either query runs and linesDic is left as the caller passed it.
                Return Nothing
            End If

            'Obter a lista de documentos-pai do documento
            Dim testQuery As Boolean
            ' Holds the upward result set, which is read twice below: once for document entries
            ' and once for line entries.
            Dim patSonDt As DataTable

            ' The anchor takes the destination-side (D) columns of each DocumentExport row whose
            ' DId is the document, so the document itself forms the first level. The recursive
            ' member below then reports source-side (S) columns, so every CTE row exposes one
            ' document and one line under the same column names whichever side it came from.
            Dim sql As String = String.Empty
            sql &= "WITH DocumentExportCTE AS" & vbCrLf
            sql &= "(" & vbCrLf
            sql &= "    SELECT" & vbCrLf
            ' The loops below split rows on this column: a NULL lines count turns into an empty
            ' string and marks a line row, while any value marks a document row.
            sql &= "        de0.DLinesCount AS [LinesCount]" & vbCrLf
            sql &= "        , de0.DTypeId AS [TypeID]" & vbCrLf
            sql &= "        , de0.DTypeCode AS [TypeCode]" & vbCrLf
            sql &= "        , de0.DId AS [DocumentID]" & vbCrLf
            sql &= "        , de0.DCode AS [DocumentCode]" & vbCrLf
            sql &= "        , de0.DIssued AS [Issued]" & vbCrLf
            sql &= "        , de0.DIssuedDate AS [IssuedDate]" & vbCrLf
            sql &= "        , de0.DStatus AS [Status]" & vbCrLf
            sql &= "        , de0.DLineId AS [LineId]" & vbCrLf
            sql &= "        , de0.DLineCode AS [LineCode]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            (" & vbCrLf
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            sql &= "                WHERE dt1.SId = de0.DId AND dt1.SLineID = de0.DLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkDocumentId]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            (" & vbCrLf
            ' Same concatenation over DCode. The VB code below pairs this list with LinkLineId
            ' entry by entry, by position, so the two lists need to describe the same rows in the
            ' same order.
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + dt.DCode FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            sql &= "                WHERE dt1.SId = de0.DId AND dt1.SLineID = de0.DLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkDocumentCode]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            (" & vbCrLf
            ' The destination line IDs gathered here become the Key of each line entry and the IDs
            ' looked up in DocumentoLnTable to fetch quantities.
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            sql &= "                WHERE dt1.SId = de0.DId AND dt1.SLineID = de0.DLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkLineId]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            ("
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineCode AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            sql &= "                WHERE dt1.SId = de0.DId AND dt1.SLineID = de0.DLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkLineCode]" & vbCrLf
            sql &= "        , de0.IsExportedForce" & vbCrLf
            sql &= "        , de0.IsActive" & vbCrLf
            ' IsDeleted is read for document rows and replaces the status with "E".
            sql &= "        , de0.IsDeleted" & vbCrLf
            sql &= "    FROM DocumentExport de0" & vbCrLf
            ' The anchor is restricted to rows where the tracked document is the destination of a
            ' link.
            sql &= "    WHERE de0.DId = @DocumentId" & vbCrLf
            ' Recursive member: each row whose destination DId matches a document already in the
            ' CTE contributes its source side, so the walk moves one link further back at each
            ' level. Example: if document 5 is the destination of a row sourced from 3, and 3 is
            ' the destination of a row sourced from 1, the CTE yields 5, then 3, then 1.
            sql &= "UNION ALL" & vbCrLf
            sql &= "    SELECT" & vbCrLf
            sql &= "        de1.SLinesCount AS [LinesCount]" & vbCrLf
            sql &= "        , de1.STypeId AS [TypeID]" & vbCrLf
            sql &= "        , de1.STypeCode AS [TypeCode]" & vbCrLf
            sql &= "        , de1.SId AS [DocumentID]" & vbCrLf
            sql &= "        , de1.SCode AS [DocumentCode]" & vbCrLf
            sql &= "        , de1.SIssued AS [Issued]" & vbCrLf
            sql &= "        , de1.SIssuedDate AS [IssuedDate]" & vbCrLf
            sql &= "        , de1.SStatus AS [Status]" & vbCrLf
            sql &= "        , de1.SLineId AS [LineId]" & vbCrLf
            sql &= "        , de1.SLineCode AS [LineCode]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            (" & vbCrLf
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            ' Here the reported side is the source side itself, so the link lists describe where
            ' that same line is sent.
            sql &= "                WHERE dt1.SId = de1.SId AND dt1.SLineID = de1.SLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkDocumentId]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            (" & vbCrLf
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + dt.DCode FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            sql &= "                WHERE dt1.SId = de1.SId AND dt1.SLineID = de1.SLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkDocumentCode]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            (" & vbCrLf
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            sql &= "                WHERE dt1.SId = de1.SId AND dt1.SLineID = de1.SLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkLineId]" & vbCrLf
            sql &= "        , (" & vbCrLf
            sql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            sql &= "            FROM" & vbCrLf
            sql &= "            ("
            sql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineCode AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            sql &= "                FROM DocumentExport dt1" & vbCrLf
            sql &= "                WHERE dt1.SId = de1.SId AND dt1.SLineID = de1.SLineId" & vbCrLf
            sql &= "            ) dt" & vbCrLf
            sql &= "            WHERE dt.RN = 1" & vbCrLf
            sql &= "        ) AS [LinkLineCode]" & vbCrLf
            sql &= "        , de1.IsExportedForce" & vbCrLf
            sql &= "        , de1.IsActive" & vbCrLf
            sql &= "        , de1.IsDeleted" & vbCrLf
            sql &= "    FROM DocumentExport de1" & vbCrLf
            ' The join on DId, against the previous level's DocumentID, is what makes this walk go
            ' from destination to source.
            sql &= "    INNER JOIN DocumentExportCTE de2 ON de1.DId = de2.DocumentID" & vbCrLf
            sql &= ")" & vbCrLf
            ' DISTINCT collapses duplicates that appear when several link rows report the same
            ' side of the same line. TOP(50000) caps the output. Because the CTE is recursive, SQL
            ' Server's default limit of 100 recursion levels also applies to long chains.
            sql &= "SELECT DISTINCT TOP(50000)" & vbCrLf
            sql &= "    decte.*" & vbCrLf
            sql &= "    , dln.Quantidade AS [Quantity]" & vbCrLf
            sql &= "    , dln.Descricao AS [Description]" & vbCrLf
            sql &= "FROM DocumentExportCTE decte" & vbCrLf
            ' The LEFT join keeps CTE rows that have no matching Documento_Ln row, with Quantity
            ' and Description left NULL.
            sql &= "LEFT OUTER JOIN Documento_Ln dln ON decte.LineId = dln.Codigo_Auto" & vbCrLf
            ' This order fixes which row of a document is met first in the loops. That matters
            ' because document entries keep their first occurrence, while line entries keep their
            ' last.
            sql &= "ORDER BY" & vbCrLf
            sql &= "    decte.DocumentID ASC" & vbCrLf
            sql &= "    , decte.LineCode ASC" & vbCrLf
            sql &= "    , decte.LineId ASC" & vbCrLf

            ' testQuery is passed to ExecuteReader and checked straight afterwards; the code
            ' treats a False value as a failed query.
            Dim sqlParameters As Dictionary(Of SqlParameter, Object) = New Dictionary(Of SqlParameter, Object)
            sqlParameters.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)
            patSonDt = Me.ModelContext.ExecuteReader(sql, sqlParameters, testQuery)

            ' A failure is logged from the context's last exception and ends the call before the
            ' second query runs.
            If testQuery = False Then
                Me.ModelContext.LogException(Me.ModelContext.LastException)
                Return Nothing
            End If

            'Obter a lista de documentos-filho do documento
            Dim cldSonDt As DataTable

            ' Mirror of the first query. The anchor reports the source side of rows whose SId is
            ' the document, and the recursive member reports the destination side of rows sourced
            ' from any document already reached. The tracked document therefore appears in both
            ' result sets: as the destination side in the first and as the source side in the
            ' second.
            Dim ssql As String = String.Empty
            ssql &= "WITH DocumentExportCTE AS" & vbCrLf
            ssql &= "(" & vbCrLf
            ssql &= "    SELECT" & vbCrLf
            ssql &= "        de0.SLinesCount AS [LinesCount]" & vbCrLf
            ssql &= "        , de0.STypeId AS [TypeID]" & vbCrLf
            ssql &= "        , de0.STypeCode AS [TypeCode]" & vbCrLf
            ssql &= "        , de0.SId AS [DocumentID]" & vbCrLf
            ssql &= "        , de0.SCode AS [DocumentCode]" & vbCrLf
            ssql &= "        , de0.SIssued AS [Issued]" & vbCrLf
            ssql &= "        , de0.SIssuedDate AS [IssuedDate]" & vbCrLf
            ssql &= "        , de0.SStatus AS [Status]" & vbCrLf
            ssql &= "        , de0.SLineId AS [LineId]" & vbCrLf
            ssql &= "        , de0.SLineCode AS [LineCode]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            (" & vbCrLf
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ' As in the upward recursive member, the reported side is the link source, so the
            ' lists name where this line is sent.
            ssql &= "                WHERE dt1.SId = de0.SId AND dt1.SLineID = de0.SLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkDocumentId]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            (" & vbCrLf
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + dt.DCode FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ssql &= "                WHERE dt1.SId = de0.SId AND dt1.SLineID = de0.SLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkDocumentCode]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            (" & vbCrLf
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ssql &= "                WHERE dt1.SId = de0.SId AND dt1.SLineID = de0.SLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkLineId]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            ("
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineCode AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ssql &= "                WHERE dt1.SId = de0.SId AND dt1.SLineID = de0.SLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkLineCode]" & vbCrLf
            ssql &= "        , de0.IsExportedForce" & vbCrLf
            ssql &= "        , de0.IsActive" & vbCrLf
            ssql &= "        , de0.IsDeleted" & vbCrLf
            ssql &= "    FROM DocumentExport de0" & vbCrLf
            ' The anchor is restricted to rows where the tracked document is the source of a link.
            ssql &= "    WHERE de0.SId = @DocumentId" & vbCrLf
            ' Recursive member walking forward. Example: if document 5 is the source of a row to
            ' 8, and 8 is the source of a row to 12, the CTE yields 5, then 8, then 12.
            ssql &= "UNION ALL" & vbCrLf
            ssql &= "    SELECT" & vbCrLf
            ssql &= "        de1.DLinesCount AS [LinesCount]" & vbCrLf
            ssql &= "        , de1.DTypeId AS [TypeID]" & vbCrLf
            ssql &= "        , de1.DTypeCode AS [TypeCode]" & vbCrLf
            ssql &= "        , de1.DId AS [DocumentID]" & vbCrLf
            ssql &= "        , de1.DCode AS [DocumentCode]" & vbCrLf
            ssql &= "        , de1.DIssued AS [Issued]" & vbCrLf
            ssql &= "        , de1.DIssuedDate AS [IssuedDate]" & vbCrLf
            ssql &= "        , de1.DStatus AS [Status]" & vbCrLf
            ssql &= "        , de1.DLineId AS [LineId]" & vbCrLf
            ssql &= "        , de1.DLineCode AS [LineCode]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            (" & vbCrLf
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ' The row reports its destination side, so the link lists look up where that
            ' destination line is in turn sent onward.
            ssql &= "                WHERE dt1.SId = de1.DId AND dt1.SLineID = de1.DLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkDocumentId]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            (" & vbCrLf
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + dt.DCode FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ssql &= "                WHERE dt1.SId = de1.DId AND dt1.SLineID = de1.DLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkDocumentCode]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            (" & vbCrLf
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineId AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ssql &= "                WHERE dt1.SId = de1.DId AND dt1.SLineID = de1.DLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkLineId]" & vbCrLf
            ssql &= "        , (" & vbCrLf
            ssql &= "            SELECT CAST(dt.Data AS VARCHAR(255))" & vbCrLf
            ssql &= "            FROM" & vbCrLf
            ssql &= "            ("
            ssql &= "                SELECT ROW_NUMBER() OVER (Partition By SlineId ORDER BY SlineId) AS RN, STUFF((SELECT ',' + CAST(dt.DLineCode AS VARCHAR(20)) FROM DocumentExport dt WHERE dt1.SLineId = dt.SLineId FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '') AS [Data]" & vbCrLf
            ssql &= "                FROM DocumentExport dt1" & vbCrLf
            ssql &= "                WHERE dt1.SId = de1.DId AND dt1.SLineID = de1.DLineId" & vbCrLf
            ssql &= "            ) dt" & vbCrLf
            ssql &= "            WHERE dt.RN = 1" & vbCrLf
            ssql &= "        ) AS [LinkLineCode]" & vbCrLf
            ssql &= "        , de1.IsExportedForce" & vbCrLf
            ssql &= "        , de1.IsActive" & vbCrLf
            ssql &= "        , de1.IsDeleted" & vbCrLf
            ssql &= "    FROM DocumentExport de1" & vbCrLf
            ' Joining on SId, against the previous level's DocumentID, reverses the direction of
            ' the first query.
            ssql &= "    INNER JOIN DocumentExportCTE de2 ON de1.SId = de2.DocumentID" & vbCrLf
            ssql &= ")" & vbCrLf
            ' The final shaping, the 50000-row cap and the ordering match the upward query, so
            ' both tables share the same columns and the loops below can treat them alike.
            ssql &= "SELECT DISTINCT TOP(50000)" & vbCrLf
            ssql &= "    decte.*" & vbCrLf
            ssql &= "    , dln.Quantidade AS [Quantity]" & vbCrLf
            ssql &= "    , dln.Descricao AS [Description]" & vbCrLf
            ssql &= "FROM DocumentExportCTE decte" & vbCrLf
            ssql &= "LEFT OUTER JOIN Documento_Ln dln ON decte.LineId = dln.Codigo_Auto" & vbCrLf
            ssql &= "ORDER BY" & vbCrLf
            ssql &= "    decte.DocumentID ASC" & vbCrLf
            ssql &= "    , decte.LineCode ASC" & vbCrLf
            ssql &= "    , decte.LineId ASC" & vbCrLf

            sqlParameters = New Dictionary(Of SqlParameter, Object)
            ' The same document ID is bound again, as BigInt, to a new parameter for the second
            ' query.
            sqlParameters.Add(New SqlParameter("@DocumentId", SqlDbType.BigInt), documentCb.EntityId)
            cldSonDt = Me.ModelContext.ExecuteReader(ssql, sqlParameters, testQuery)

            ' A failure here also returns Nothing; nothing from the first result set is kept.
            If testQuery = False Then
                Me.ModelContext.LogException(Me.ModelContext.LastException)
                Return Nothing
            End If

            'Obter a lista de documentos
            Dim documentDic As New Dictionary(Of Integer, Dictionary(Of Long, String))

            'Carregar a lista de documentos-pai do documento
            Dim patSonRow As DataRow

            ' First pass, documents from the upward walk: only rows with a lines count produce
            ' document entries. Line rows are handled in a later pass over the same table.
            For Each patSonRow In patSonDt.Rows
                If patSonRow.Item("linesCount").ToString.Trim <> String.Empty Then

                    'Obter o tipo do documento-pai
                    Dim patDocumentTypeId As Integer = CInt(patSonRow("TypeID"))
                    If IsNothing(patDocumentTypeId) Then
                        Return Nothing
                    Else
                        ' A negative type ID rejects the whole result, not just this row.
                        If patDocumentTypeId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Adicionar o documento-pai ao controlo de documento-pai/filho
                    If documentDic.Keys.Contains(patDocumentTypeId) = False Then
                        ' Type buckets are created lazily, so documentDic only has keys for types
                        ' actually seen.
                        documentDic.Add(patDocumentTypeId, New Dictionary(Of Long, String))
                    End If

                    'Obter o ID do documento-pai
                    Dim patDocumentId As Integer = CInt(patSonRow("DocumentID"))
                    If IsNothing(patDocumentId) Then
                        Return Nothing
                    Else
                        ' A negative document ID rejects the whole result.
                        If patDocumentId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter e formatar o código do documento-pai
                    Dim patDocumentCode As String = patSonRow("DocumentCode")
                    If IsNothing(patDocumentCode) Then
                        Return Nothing
                    Else
                        ' A blank code rejects the whole result. The code is stored untrimmed
                        ' after the "@".
                        If patDocumentCode.ToString.Trim.Length = 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter e formatar o estado de emissão do documento-pai
                    Dim patDocumentIssued As Boolean = patSonRow("Issued")
                    ' The issued flag becomes the first character of the stored string: "1" for
                    ' True, "0" for False.
                    Dim patDocumentIssuedStr As String = String.Empty
                    If IsNothing(patDocumentIssued) Then
                        Return Nothing
                    Else
                        If patDocumentIssued = True Then
                            patDocumentIssuedStr = "1"
                        Else
                            patDocumentIssuedStr = "0"
                        End If
                    End If

                    'Obter e formatar o estado do documento-pai
                    Dim patDocumentStatus As String = patSonRow("Status")
                    If IsNothing(patDocumentStatus) Then
                        Return Nothing
                    Else
                        ' A status whose trimmed length is not exactly one character rejects the
                        ' whole result, so the stored prefix is issued flag plus one status
                        ' character.
                        If patDocumentStatus.ToString.Trim.Length <> 1 Then
                            Return Nothing
                        End If
                        Dim patDocumentIsDeleted As Boolean = patSonRow("IsDeleted")
                        If IsNothing(patDocumentIsDeleted) Then
                            Return Nothing
                        Else
                            If patDocumentIsDeleted = True Then
                                ' A deleted document is shown with status "E" whatever its stored
                                ' status.
                                patDocumentStatus = "E"
                            End If
                        End If
                    End If

                    'Registar o pai
                    If documentDic(patDocumentTypeId).Keys.Contains(patDocumentId) = False Then
                        ' The stored string is issued + status + "@" + code. Example: issued,
                        ' status "N", code "GR 12" gives "1N@GR 12". Because a document repeats on
                        ' several rows, only its first row's string is kept.
                        documentDic(patDocumentTypeId).Add(patDocumentId, patDocumentIssuedStr & patDocumentStatus & "@" & patDocumentCode)
                    End If

                End If
            Next

            'Carregar a lista de documentos-filho do documento
            Dim cldSonRow As DataRow

            ' Second pass, documents from the downward walk, with the same checks. The tracked
            ' document was already added by the upward pass, so that entry is the one kept here.
            For Each cldSonRow In cldSonDt.Rows
                If cldSonRow.Item("linesCount").ToString.Trim <> String.Empty Then

                    'Obter o tipo do documento-filho
                    Dim cldDocumentTypeId As Integer = CInt(cldSonRow("TypeID"))
                    If IsNothing(cldDocumentTypeId) Then
                        Return Nothing
                    Else
                        ' A negative type rejects the whole result.
                        If cldDocumentTypeId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Adicionar o documento-filho ao controlo de documento-pai/filho
                    If documentDic.Keys.Contains(cldDocumentTypeId) = False Then
                        documentDic.Add(cldDocumentTypeId, New Dictionary(Of Long, String))
                    End If

                    'Obter o ID do documento-filho
                    Dim cldDocumentId As Integer = CInt(cldSonRow("DocumentID"))
                    If IsNothing(cldDocumentId) Then
                        Return Nothing
                    Else
                        ' A negative document ID rejects the whole result.
                        If cldDocumentId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter e formatar o código do documento-filho
                    Dim cldDocumentCode As String = cldSonRow("DocumentCode")
                    If IsNothing(cldDocumentCode) Then
                        Return Nothing
                    Else
                        ' A blank code rejects the whole result.
                        If cldDocumentCode.ToString.Trim.Length = 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter e formatar o estado de emissão do documento-filho
                    Dim cldDocumentIssued As Boolean = cldSonRow("Issued")
                    Dim cldDocumentIssuedStr As String = String.Empty
                    If IsNothing(cldDocumentIssued) Then
                        Return Nothing
                    Else
                        ' "1" or "0", as in the upward pass.
                        If cldDocumentIssued = True Then
                            cldDocumentIssuedStr = "1"
                        Else
                            cldDocumentIssuedStr = "0"
                        End If
                    End If

                    'Obter e formatar o estado do documento-filho
                    Dim cldDocumentStatus As String = cldSonRow("Status")
                    If IsNothing(cldDocumentStatus) Then
                        Return Nothing
                    Else
                        ' The status must trim to one character.
                        If cldDocumentStatus.ToString.Trim.Length <> 1 Then
                            Return Nothing
                        End If
                        Dim cldDocumentIsDeleted As Boolean = cldSonRow("IsDeleted")
                        If IsNothing(cldDocumentIsDeleted) Then
                            Return Nothing
                        Else
                            If cldDocumentIsDeleted = True Then
                                ' Deleted documents show "E".
                                cldDocumentStatus = "E"
                            End If
                        End If
                    End If

                    'Registar o filho
                    If documentDic(cldDocumentTypeId).Keys.Contains(cldDocumentId) = False Then
                        ' The first row for a type and ID wins, as in the upward pass.
                        documentDic(cldDocumentTypeId).Add(cldDocumentId, cldDocumentIssuedStr & cldDocumentStatus & "@" & cldDocumentCode)
                    End If

                End If
            Next

            'Criar o dicionário de artigos
            Dim lines As New Dictionary(Of Integer, Dictionary(Of Long, Dictionary(Of Long, KeyValuePair(Of String, String))))

            'Inserir as ligações dos artigos-pai
            Dim nCbIdSontoCldCode, nCbIdCldtoSonCode As String

            ' Third pass, the upward walk again, now only for rows with an empty lines count. It
            ' builds the map of type, document ID and line ID to the line's links.
            For Each patSonRow In patSonDt.Rows

                If patSonRow.Item("linesCount").ToString.Trim = String.Empty Then

                    'Obter o tipo do documento-pai
                    Dim patDocumentTypeId As Integer = CInt(patSonRow("TypeID"))
                    ' A NULL TypeID makes CInt throw; a negative one rejects the whole result.
                    If IsNothing(patDocumentTypeId) Then
                        Return Nothing
                    Else
                        If patDocumentTypeId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Adicionar o documento-pai ao controlo de linhas dos documentos-filho
                    If lines.Keys.Contains(patDocumentTypeId) = False Then
                        ' Created lazily, like the document buckets.
                        lines.Add(patDocumentTypeId, New Dictionary(Of Long, Dictionary(Of Long, KeyValuePair(Of String, String))))
                    End If

                    'Adicionar o documento-pai da linha de origem dos artigos-filho
                    Dim patDocumentId As Integer = CInt(patSonRow("DocumentID"))
                    ' A NULL DocumentID makes CInt throw; a negative one rejects the whole result.
                    If IsNothing(patDocumentId) Then
                        Return Nothing
                    Else
                        If patDocumentId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter o conjunto de códigos de documentos ligados desta linha
                    nCbIdCldtoSonCode = If(IsDBNull(patSonRow("LinkDocumentCode")), String.Empty, patSonRow("LinkDocumentCode"))
                    If IsNothing(nCbIdCldtoSonCode) Then
                        Return Nothing
                    Else
                        nCbIdCldtoSonCode = nCbIdCldtoSonCode.Replace(",", ";")
                    End If

                    'Adicionar a linha origem da linha de destino
                    Dim patLineId As Integer = CInt(patSonRow("LineId"))
                    ' A NULL LineId makes CInt throw; a negative one rejects the whole result.
                    If IsNothing(patLineId) Then
                        Return Nothing
                    Else
                        If patLineId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter o conjunto de IDs de linhas ligadas desta linha
                    nCbIdSontoCldCode = If(IsDBNull(patSonRow("LinkLineID")), String.Empty, patSonRow("LinkLineID"))
                    If IsNothing(nCbIdSontoCldCode) Then
                        Return Nothing
                    Else
                        nCbIdSontoCldCode = nCbIdSontoCldCode.Replace(",", ";")
                    End If

                    'Adicionar o artigo-pai ao controlo de artigos-filho
                    If lines(patDocumentTypeId).Keys.Contains(patDocumentId) = False Then
                        ' Nested dictionaries are created on demand so the indexed assignment at
                        ' the end of the iteration has a target.
                        lines(patDocumentTypeId).Add(patDocumentId, New Dictionary(Of Long, KeyValuePair(Of String, String)))
                    End If

                    'Adicionar o artigo de destino dos artigos-filho
                    If lines(patDocumentTypeId)(patDocumentId).Keys.Contains(patLineId) = False Then
                        ' A placeholder default pair reserves the line. It is always overwritten
                        ' by the assignment at the end of this iteration.
                        lines(patDocumentTypeId)(patDocumentId).Add(patLineId, Nothing)
                    End If

                    'Caso existam ligações, acrescentar as quantidades das linhas ligadas
                    If nCbIdCldtoSonCode.Trim.Length > 0 And nCbIdSontoCldCode.Trim.Length > 0 Then
                        Dim nCbIdCldtoSonCodes() As String = nCbIdCldtoSonCode.Split(";")
                        Dim nCbIdSontoCldCodes() As String = nCbIdSontoCldCode.Split(";")
                        If nCbIdCldtoSonCodes.Length > 0 And nCbIdSontoCldCodes.Length > 0 And nCbIdCldtoSonCodes.Length = nCbIdSontoCldCodes.Length Then
                            For nCbId As Integer = 0 To nCbIdCldtoSonCodes.Length - 1
                                ' Each linked line ID is loaded as a DocumentoLnTable.
                                ' IsInDatabase is read after Init and decides the branch below.
                                Dim documentLine As New DocumentoLnTable(Me.ModelContext, nCbIdSontoCldCodes(nCbId), Nothing)
                                documentLine.Init()
                                Dim documentLineStatus As Integer = documentLine.IsInDatabase
                                ' A status of -1, or any status above 1, rejects the whole result.
                                If documentLineStatus = -1 Or documentLineStatus > 1 Then
                                    Return Nothing
                                Else
                                    If documentLineStatus = 0 Then
                                        ' A status of 0 keeps the code but puts a question-mark
                                        ' placeholder where the quantity would go.
                                        nCbIdCldtoSonCodes(nCbId) = "??????????:" & nCbIdCldtoSonCodes(nCbId)
                                    Else
                                        ' Any other status loads the line. A failed Refresh or a
                                        ' non-numeric Quantidade rejects the whole result.
                                        If documentLine.Refresh = False Then
                                            Return Nothing
                                        End If
                                        If IsNumeric(documentLine.Quantidade) = False Then
                                            Return Nothing
                                        End If
                                        nCbIdCldtoSonCodes(nCbId) = CStr(documentLine.Quantidade) & ":" & nCbIdCldtoSonCodes(nCbId)
                                    End If
                                End If
                            Next
                            ' The entries keep their original positions, so the Nth quantity:code
                            ' pair still matches the Nth line ID in the Key.
                            nCbIdCldtoSonCode = String.Join(";", nCbIdCldtoSonCodes)
                        End If
                    End If

                    'Registar a linha do artigo-pai
                    lines(patDocumentTypeId)(patDocumentId)(patLineId) = New KeyValuePair(Of String, String)(nCbIdSontoCldCode, nCbIdCldtoSonCode)

                End If

            Next

            'Inserir as ligações dos artigos-filho
            For Each cldSonRow In cldSonDt.Rows

                ' Fourth pass, the downward walk's line rows, built the same way and into the same
                ' map. Lines of the tracked document appear in both walks, so entries written here
                ' replace the ones from the upward pass.
                If cldSonRow.Item("linesCount").ToString.Trim = String.Empty Then

                    'Obter o tipo do documento-filho
                    Dim cldDocumentTypeId As Integer = CInt(cldSonRow("TypeID"))
                    ' A NULL TypeID makes CInt throw; a negative one rejects the whole result.
                    If IsNothing(cldDocumentTypeId) Then
                        Return Nothing
                    Else
                        If cldDocumentTypeId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Adicionar o documento-filho ao controlo de linhas dos documentos
                    If lines.Keys.Contains(cldDocumentTypeId) = False Then
                        ' Created lazily, as above.
                        lines.Add(cldDocumentTypeId, New Dictionary(Of Long, Dictionary(Of Long, KeyValuePair(Of String, String))))
                    End If

                    'Adicionar o documento-filho da linha de origem
                    Dim cldDocumentId As Integer = CInt(cldSonRow("DocumentID"))
                    ' A NULL DocumentID makes CInt throw; a negative one rejects the whole result.
                    If IsNothing(cldDocumentId) Then
                        Return Nothing
                    Else
                        If cldDocumentId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter o conjunto de códigos de documentos ligados desta linha
                    nCbIdCldtoSonCode = If(IsDBNull(cldSonRow("LinkDocumentCode")), String.Empty, cldSonRow("LinkDocumentCode"))
                    If IsNothing(nCbIdCldtoSonCode) Then
                        Return Nothing
                    Else
                        nCbIdCldtoSonCode = nCbIdCldtoSonCode.Replace(",", ";")
                    End If

                    'Adicionar a linha origem da linha de destino
                    Dim cldLineId As Integer = CInt(cldSonRow("LineId"))
                    ' A NULL LineId makes CInt throw; a negative one rejects the whole result.
                    If IsNothing(cldLineId) Then
                        Return Nothing
                    Else
                        If cldLineId < 0 Then
                            Return Nothing
                        End If
                    End If

                    'Obter o conjunto de IDs de linhas ligadas desta linha
                    nCbIdSontoCldCode = If(IsDBNull(cldSonRow("LinkLineID")), String.Empty, cldSonRow("LinkLineID"))
                    If IsNothing(nCbIdSontoCldCode) Then
                        Return Nothing
                    Else
                        nCbIdSontoCldCode = nCbIdSontoCldCode.Replace(",", ";")
                    End If

                    'Adicionar o artigo-filho ao controlo de artigos
                    If lines(cldDocumentTypeId).Keys.Contains(cldDocumentId) = False Then
                        ' Nested levels are created on demand.
                        lines(cldDocumentTypeId).Add(cldDocumentId, New Dictionary(Of Long, KeyValuePair(Of String, String)))
                    End If

                    'Adicionar o artigo de destino dos artigos-filho
                    If lines(cldDocumentTypeId)(cldDocumentId).Keys.Contains(cldLineId) = False Then
                        ' A placeholder, overwritten once this iteration finishes.
                        lines(cldDocumentTypeId)(cldDocumentId).Add(cldLineId, Nothing)
                    End If

                    'Caso existam ligações, acrescentar as quantidades das linhas ligadas
                    If nCbIdCldtoSonCode.Trim.Length > 0 And nCbIdSontoCldCode.Trim.Length > 0 Then
                        Dim nCbIdCldtoSonCodes() As String = nCbIdCldtoSonCode.Split(";")
                        Dim nCbIdSontoCldCodes() As String = nCbIdSontoCldCode.Split(";")
                        If nCbIdCldtoSonCodes.Length > 0 And nCbIdSontoCldCodes.Length > 0 And nCbIdCldtoSonCodes.Length = nCbIdSontoCldCodes.Length Then
                            For nCbId As Integer = 0 To nCbIdCldtoSonCodes.Length - 1
                                ' Each linked line ID is looked up in DocumentoLnTable.
                                Dim documentLine As New DocumentoLnTable(Me.ModelContext, nCbIdSontoCldCodes(nCbId), Nothing)
                                documentLine.Init()
                                Dim documentLineStatus As Integer = documentLine.IsInDatabase
                                ' A status of -1, or above 1, rejects the whole result.
                                If documentLineStatus = -1 Or documentLineStatus > 1 Then
                                    Return Nothing
                                Else
                                    If documentLineStatus = 0 Then
                                        ' A status of 0 gets the question-mark placeholder.
                                        nCbIdCldtoSonCodes(nCbId) = "??????????:" & nCbIdCldtoSonCodes(nCbId)
                                    Else
                                        ' A failed Refresh or a non-numeric quantity rejects the
                                        ' whole result.
                                        If documentLine.Refresh = False Then
                                            Return Nothing
                                        End If
                                        If IsNumeric(documentLine.Quantidade) = False Then
                                            Return Nothing
                                        End If
                                        ' Builds the quantity:code pair, e.g. "5:GR 3".
                                        nCbIdCldtoSonCodes(nCbId) = CStr(documentLine.Quantidade) & ":" & nCbIdCldtoSonCodes(nCbId)
                                    End If
                                End If
                            Next
                            ' Rejoined in order. The indexed assignment that follows replaces any
                            ' earlier value for this line. Only after this loop completes is
                            ' linesDic replaced, so every early return leaves the caller's map as
                            ' it was.
                            nCbIdCldtoSonCode = String.Join(";", nCbIdCldtoSonCodes)
                        End If
                    End If

                    'Registar a linha do artigo-filho
                    lines(cldDocumentTypeId)(cldDocumentId)(cldLineId) = New KeyValuePair(Of String, String)(nCbIdSontoCldCode, nCbIdCldtoSonCode)

                End If

            Next

            'Registar as ligações da lista de artigos
            linesDic = lines

            'Devolver a lista de documentos
            If documentDic.Count = 0 Then
                ' When no document rows were found at all, a sentinel entry is returned instead of
                ' an empty map: type 0, document 0, value "---". A successful call therefore never
                ' returns an empty dictionary.
                documentDic.Add(0, New Dictionary(Of Long, String))
                documentDic(0).Add(0, "---")
            End If

            ' Returns type → document ID → "issued+status@code"; the line links have already been
            ' written to linesDic.
            Return documentDic

        End Function


#End Region 'Métodos públicos

    End Class

End Namespace
