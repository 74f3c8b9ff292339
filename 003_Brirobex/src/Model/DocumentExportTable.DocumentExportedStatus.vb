Imports System.Data.SqlClient
Imports Brirobex.Utilities
Imports Brirobex.DAL
Namespace Model
Partial Public Class DocumentExportTable

    Inherits AbstractEntity

#Region " Methods "

    ''' <summary>
    ''' Reports documents of documentType issued from beginDate to endDate that reached at least one
    ''' of the six categories. Each row carries per-category flags, line counts, percentages and
    ''' line lists. Returns Nothing when the query fails (the exception is logged) or when no table
    ''' comes back.
    ''' </summary>
    Public Function DocumentExportedStatus(ByVal beginDate As DateTime, ByVal endDate As DateTime, ByVal documentType As DocumentoCbTable.TipoDocumento) As DataTable

        ' False by the VB default for Boolean. ExecuteReader reports the outcome through it, and
        ' the check below reads it only after that call.
        Dim SuccessOperation As Boolean
        ' Holds the result set. The only non-Nothing value the method can return is the table that
        ' ExecuteReader produced.
        Dim DocumentExportedStatusTable As DataTable
        ' Each SqlParameter is paired with its value. documentType goes as Int, so the enum's
        ' numeric value has to match Documento_Cb.Tipo_Doc.
        Dim Params As New Generic.Dictionary(Of SqlParameter, Object)

        ' Both bounds are inclusive, compared with >= and <= against DataEmissao. The parameters
        ' are DateTime, so style 105 in the CONVERT calls does not change them. Their time of day
        ' takes part in the comparison.
        Params.Add(New SqlParameter("@BeginDateTime", SqlDbType.DateTime), beginDate)
        ' Because the time of day takes part, an endDate at 00:00 leaves out any header issued
        ' later that same day.
        Params.Add(New SqlParameter("@EndDateTime", SqlDbType.DateTime), endDate)
        ' The same three parameters serve every part of the batch: the present-line query, each
        ' nested export filter and the T1 insert all compare against @Tipo_Doc and the two bounds.
        Params.Add(New SqlParameter("@Tipo_Doc", SqlDbType.Int), documentType)

        DocumentExportedStatusTable = Nothing

        ' The text is sent as one batch. The three table variables declared in it exist only for
        ' that batch, so it cannot be split into separate commands.
        Dim Command As String = String.Empty
        ' T0 holds one row per present line: Id is the document and LineId the line. For each
        ' category it carries a 0/1 for "reached" and a 0/1 for "forced past a hop outside the
        ' category". Int rather than Bit lets T1 SUM these values.
        Command &= "DECLARE @DocumentExportedStatus_T0 TABLE (" & vbNewLine
        ' Id is the Documento_Cb Codigo_Auto of the present document. T1's APPLY and its line-list
        ' subqueries match it against dcb.Codigo_Auto.
        Command &= "    Id BigInt" & vbNewLine
        Command &= "    ,IsExportedOP Int" & vbNewLine
        ' Each Force column sits right after its reached column. The INSERT below has no column
        ' list, so it fills these by position, and its SELECT must keep exactly this sequence.
        Command &= "    ,IsExportedOPForce Int" & vbNewLine
        Command &= "    ,IsExportedGRM Int" & vbNewLine
        Command &= "    ,IsExportedGRMForce Int" & vbNewLine
        Command &= "    ,IsExportedGT Int" & vbNewLine
        Command &= "    ,IsExportedGTForce Int" & vbNewLine
        Command &= "    ,IsExportedGTO Int" & vbNewLine
        Command &= "    ,IsExportedGTOForce Int" & vbNewLine
        Command &= "    ,IsExportedFT Int" & vbNewLine
        Command &= "    ,IsExportedFTForce Int" & vbNewLine
        Command &= "    ,IsExportedNTC Int" & vbNewLine
        Command &= "    ,IsExportedNTCForce Int" & vbNewLine
        ' LineId comes last, matching the last expression of the SELECT that fills this table. It
        ' is a Documento_Ln codigo_auto, and it is the number printed in the line lists.
        Command &= "    ,LineId BigInt" & vbNewLine
        Command &= ")" & vbNewLine
        ' Grouping by (DocumentId, DocumentLineId) with MAX merges every export path of one line.
        ' If a line branched into two destinations and only one reached a category, the line still
        ' scores 1 there. Forced flags merge the same way.
        Command &= "INSERT INTO @DocumentExportedStatus_T0" & vbNewLine
        ' After the GROUP BY DocumentId, DocumentLineId at the end of this SELECT, each (document,
        ' line) pair already appears once.
        Command &= "SELECT DISTINCT" & vbNewLine
        Command &= "    dletgrp.DocumentId" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedOP)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedOPForce)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedGRM)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedGRMForce)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedGT)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedGTForce)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedGTO)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedGTOForce)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedFT)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedFTForce)" & vbNewLine
        Command &= "    , MAX(dletgrp.IsExportedNTC)" & vbNewLine
        ' MAX of a forced flag is 1 when any single path of the line was forced past the category,
        ' even if other paths of the same line were not.
        Command &= "    , MAX(dletgrp.IsExportedNTCForce)" & vbNewLine
        Command &= "    , dletgrp.DocumentLineId" & vbNewLine
        Command &= "FROM" & vbNewLine
        Command &= "    (" & vbNewLine
        ' Turns each dlet path row into twelve 0/1 scores, two per category, plus the document and
        ' present line the path starts from.
        Command &= "        SELECT" & vbNewLine
        ' Each dlet row is one path from a present line through up to five export hops, f1 to f5.
        ' Hops beyond f5 are not followed, so a category reached only at a sixth step scores 0.
        Command &= "            dlet.PDocumentId AS DocumentId," & vbNewLine
        ' Tests P and every hop. The row gets 1 when any of them has a type in the list and a
        ' LineId > 0. A hop missing from the LEFT JOINs has NULL type and line, so it never
        ' matches. P itself is included, so when @Tipo_Doc is in a category's list, every present
        ' line scores 1 for that category without any export.
        Command &= "            CASE" & vbNewLine
        ' 3, 4, 5 and 6 are Tipo_Doc values compared with each hop's TypeId. The six categories'
        ' lists share no value, so one hop's type can set at most one category's reached flag.
        Command &= "                WHEN dlet.PTypeId IN(3, 4, 5, 6) AND dlet.PLineId > 0 THEN 1" & vbNewLine
        ' CASE stops at the first true WHEN. Because every branch yields 1, the path scores 1 as
        ' soon as any single hop passes its test.
        Command &= "                WHEN dlet.F1TypeId IN(3, 4, 5, 6) AND dlet.F1LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId IN(3, 4, 5, 6) AND dlet.F2LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId IN(3, 4, 5, 6) AND dlet.F3LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId IN(3, 4, 5, 6) AND dlet.F4LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId IN(3, 4, 5, 6) AND dlet.F5LineId > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedOP," & vbNewLine
        ' The forced flag is 1 when any hop, P included, has a type outside this category's list
        ' and IsExportedForce > 0. The WHEN order (F5 back to P) does not change the result, since
        ' every branch yields 1. A NULL TypeId fails NOT IN, so hops missing from the LEFT JOINs
        ' never count as forced.
        Command &= "            CASE" & vbNewLine
        ' A hop whose type is in this list never counts as forced here, whatever its
        ' IsExportedForce. Example: a forced hop with TypeId 7 leaves IsExportedGRMForce at 0 but
        ' sets IsExportedOPForce, and the Force flags of the other four categories, to 1.
        Command &= "                WHEN dlet.F5TypeId NOT IN(3, 4, 5, 6) AND dlet.F5IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId NOT IN(3, 4, 5, 6) AND dlet.F4IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId NOT IN(3, 4, 5, 6) AND dlet.F3IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId NOT IN(3, 4, 5, 6) AND dlet.F2IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId NOT IN(3, 4, 5, 6) AND dlet.F1IsExportedForce > 0 THEN 1" & vbNewLine
        ' PTypeId equals @Tipo_Doc on every row, because the present query filters on it. So this
        ' branch can fire for a forced present line only when @Tipo_Doc is outside this list, and
        ' never when it is inside.
        Command &= "                WHEN dlet.PTypeId NOT IN(3, 4, 5, 6) AND dlet.PIsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedOPForce," & vbNewLine
        ' The next five CASE pairs repeat the OP pattern with their own type lists. Each
        ' category's reached case and its Force case must use the same list. Otherwise one hop
        ' could count both as reaching the category and as forced past it.
        Command &= "            CASE" & vbNewLine
        Command &= "                WHEN dlet.PTypeId IN(7, 16) AND dlet.PLineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId IN(7, 16) AND dlet.F1LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId IN(7, 16) AND dlet.F2LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId IN(7, 16) AND dlet.F3LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId IN(7, 16) AND dlet.F4LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId IN(7, 16) AND dlet.F5LineId > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        ' Reached and forced can both be 1 on one path when they come from different hops. For
        ' example, a hop of type 7 reaches GRM while a later forced hop of another type sets
        ' IsExportedGRMForce.
        Command &= "            END AS IsExportedGRM," & vbNewLine
        Command &= "            CASE" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId NOT IN(7, 16) AND dlet.F5IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId NOT IN(7, 16) AND dlet.F4IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId NOT IN(7, 16) AND dlet.F3IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId NOT IN(7, 16) AND dlet.F2IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId NOT IN(7, 16) AND dlet.F1IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.PTypeId NOT IN(7, 16) AND dlet.PIsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedGRMForce," & vbNewLine
        Command &= "            CASE" & vbNewLine
        Command &= "                WHEN dlet.PTypeId IN(8, 22) AND dlet.PLineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId IN(8, 22) AND dlet.F1LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId IN(8, 22) AND dlet.F2LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId IN(8, 22) AND dlet.F3LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId IN(8, 22) AND dlet.F4LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId IN(8, 22) AND dlet.F5LineId > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedGT," & vbNewLine
        Command &= "            CASE" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId NOT IN(8, 22) AND dlet.F5IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId NOT IN(8, 22) AND dlet.F4IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId NOT IN(8, 22) AND dlet.F3IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId NOT IN(8, 22) AND dlet.F2IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId NOT IN(8, 22) AND dlet.F1IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.PTypeId NOT IN(8, 22) AND dlet.PIsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedGTForce," & vbNewLine
        Command &= "            CASE" & vbNewLine
        ' IN with the single value 9 acts as TypeId = 9. A NULL TypeId still fails it.
        Command &= "                WHEN dlet.PTypeId IN(9) AND dlet.PLineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId IN(9) AND dlet.F1LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId IN(9) AND dlet.F2LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId IN(9) AND dlet.F3LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId IN(9) AND dlet.F4LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId IN(9) AND dlet.F5LineId > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedGTO," & vbNewLine
        Command &= "            CASE" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId NOT IN(9) AND dlet.F5IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId NOT IN(9) AND dlet.F4IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId NOT IN(9) AND dlet.F3IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId NOT IN(9) AND dlet.F2IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId NOT IN(9) AND dlet.F1IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.PTypeId NOT IN(9) AND dlet.PIsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedGTOForce," & vbNewLine
        Command &= "            CASE" & vbNewLine
        ' FT's list appears in six IN tests here and six NOT IN tests below. Changing FT's types
        ' means editing all twelve.
        Command &= "                WHEN dlet.PTypeId IN(1, 13, 14, 24, 33, 45) AND dlet.PLineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId IN(1, 13, 14, 24, 33, 45) AND dlet.F1LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId IN(1, 13, 14, 24, 33, 45) AND dlet.F2LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId IN(1, 13, 14, 24, 33, 45) AND dlet.F3LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId IN(1, 13, 14, 24, 33, 45) AND dlet.F4LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId IN(1, 13, 14, 24, 33, 45) AND dlet.F5LineId > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedFT," & vbNewLine
        Command &= "            CASE" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId NOT IN(1, 13, 14, 24, 33, 45) AND dlet.F5IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId NOT IN(1, 13, 14, 24, 33, 45) AND dlet.F4IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId NOT IN(1, 13, 14, 24, 33, 45) AND dlet.F3IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId NOT IN(1, 13, 14, 24, 33, 45) AND dlet.F2IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId NOT IN(1, 13, 14, 24, 33, 45) AND dlet.F1IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.PTypeId NOT IN(1, 13, 14, 24, 33, 45) AND dlet.PIsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedFTForce," & vbNewLine
        Command &= "            CASE" & vbNewLine
        ' None of 11, 18 or 34 appears in another category's list, which keeps the NTC reached
        ' flag separate from the other five.
        Command &= "                WHEN dlet.PTypeId IN(11, 18, 34) AND dlet.PLineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId IN(11, 18, 34) AND dlet.F1LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId IN(11, 18, 34) AND dlet.F2LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId IN(11, 18, 34) AND dlet.F3LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId IN(11, 18, 34) AND dlet.F4LineId > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId IN(11, 18, 34) AND dlet.F5LineId > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedNTC," & vbNewLine
        Command &= "            CASE" & vbNewLine
        Command &= "                WHEN dlet.F5TypeId NOT IN(11, 18, 34) AND dlet.F5IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F4TypeId NOT IN(11, 18, 34) AND dlet.F4IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F3TypeId NOT IN(11, 18, 34) AND dlet.F3IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F2TypeId NOT IN(11, 18, 34) AND dlet.F2IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.F1TypeId NOT IN(11, 18, 34) AND dlet.F1IsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                WHEN dlet.PTypeId NOT IN(11, 18, 34) AND dlet.PIsExportedForce > 0 THEN 1" & vbNewLine
        Command &= "                ELSE 0" & vbNewLine
        Command &= "            END AS IsExportedNTCForce," & vbNewLine
        ' DocumentLineId is the present line, not a hop's line. Every path is grouped back onto
        ' the source document's own lines.
        Command &= "            dlet.PLineId AS DocumentLineId" & vbNewLine
        Command &= "        FROM" & vbNewLine
        Command &= "        (" & vbNewLine
        Command &= "            SELECT" & vbNewLine
        ' SQL Server does not allow MIN or MAX on bit, hence the casts to INT. Grouping on every
        ' hop column collapses duplicate copies of one path. MIN then keeps a hop forced only when
        ' every copy of that path is forced.
        Command &= "                p.DocumentId AS PDocumentId, p.DocumentCode AS PDocumentCode, p.TypeId AS PTypeId, p.SourceLineId AS PSourceLineId, p.LineId AS PLineId, MIN(CAST(p.IsExportedForce AS INT)) AS PIsExportedForce," & vbNewLine
        ' f1 to f5 are LEFT JOINed. On a path that stops early, every column of the missing levels
        ' is NULL and their MIN force is NULL too, so the > 0 tests in the CASE expressions fail
        ' and score 0.
        Command &= "                f1.DocumentId AS F1DocumentId, f1.DocumentCode AS F1DocumentCode, f1.TypeId AS F1TypeId, f1.SourceLineId AS F1SourceLineId, f1.LineId AS F1LineId, MIN(CAST(f1.IsExportedForce AS INT)) AS F1IsExportedForce," & vbNewLine
        Command &= "                f2.DocumentId AS F2DocumentId, f2.DocumentCode AS F2DocumentCode, f2.TypeId AS F2TypeId, f2.SourceLineId AS F2SourceLineId, f2.LineId AS F2LineId, MIN(CAST(f2.IsExportedForce AS INT)) AS F2IsExportedForce," & vbNewLine
        Command &= "                f3.DocumentId AS F3DocumentId, f3.DocumentCode AS F3DocumentCode, f3.TypeId AS F3TypeId, f3.SourceLineId AS F3SourceLineId, f3.LineId AS F3LineId, MIN(CAST(f3.IsExportedForce AS INT)) AS F3IsExportedForce," & vbNewLine
        Command &= "                f4.DocumentId AS F4DocumentId, f4.DocumentCode AS F4DocumentCode, f4.TypeId AS F4TypeId, f4.SourceLineId AS F4SourceLineId, f4.LineId AS F4LineId, MIN(CAST(f4.IsExportedForce AS INT)) AS F4IsExportedForce," & vbNewLine
        Command &= "                f5.DocumentId AS F5DocumentId, f5.DocumentCode AS F5DocumentCode, f5.TypeId AS F5TypeId, f5.SourceLineId AS F5SourceLineId, f5.LineId AS F5LineId, MIN(CAST(f5.IsExportedForce AS INT)) AS F5IsExportedForce" & vbNewLine
        Command &= "            FROM" & vbNewLine
        Command &= "            (" & vbNewLine
        ' The "--" text is a SQL line comment inside the batch. It ends at the vbNewLine appended
        ' after it, so removing that line break would comment out the SELECT DISTINCT that
        ' follows.
        Command &= "                -- PRESENT" & vbNewLine
        ' DISTINCT removes exact duplicate rows, but rows for one line that differ only in
        ' IsExportedForce survive it.
        Command &= "                SELECT DISTINCT" & vbNewLine
        ' The RIGHT JOIN keeps DocumentExport rows, and the WHERE tests only dcb columns. So
        ' present lines come only from headers that are the SId of at least one DocumentExport
        ' row, active or not. Those headers must also be of @Tipo_Doc, have Emitir = 1 and
        ' InvoiceStatus other than 'A', and be issued in the range. Any other header of the type
        ' reaches T1 with no T0 rows.
        Command &= "                    dcb.Codigo_Auto AS DocumentId, dcb.Codigo AS DocumentCode, dcb.Tipo_Doc AS TypeId, NULL AS SourceLineId, dln.codigo_auto AS LineId, " & vbNewLine
        ' Force for a present line comes from the DocumentExport row joined on its document (SId).
        ' When that value is NULL, it falls back to the highest force among export rows whose
        ' destination line is this line. A document with several DocumentExport rows repeats each
        ' of its lines here, once per distinct force value. The GROUP BY further down collapses
        ' those copies.
        Command &= "                    ISNULL(de.IsExportedForce, (SELECT MAX(CAST(IsExportedForce AS INT)) FROM DocumentExport WHERE DLineId = dln.codigo_auto)) AS IsExportedForce" & vbNewLine
        ' The line table drives the present set. Each Documento_Ln row whose codigo points to a
        ' qualifying header becomes one present line.
        Command &= "                FROM Documento_Ln dln" & vbNewLine
        ' A line whose codigo matches no header gets NULL dcb columns, and the WHERE tests then
        ' drop it.
        Command &= "                LEFT OUTER JOIN Documento_Cb dcb ON dln.codigo = dcb.Codigo_Auto" & vbNewLine
        ' As a RIGHT join, this keeps a DocumentExport row whose SId matches no line. That row
        ' comes through with NULL dln and dcb columns, and the dcb tests in the WHERE remove it.
        Command &= "                RIGHT OUTER JOIN DocumentExport de ON de.SId = dcb.Codigo_Auto" & vbNewLine
        Command &= "                WHERE" & vbNewLine
        ' These dcb tests sit in the WHERE, not in a join condition, which is what discards the
        ' NULL-extended rows from both outer joins.
        Command &= "                    dcb.Emitir = 1 AND" & vbNewLine
        ' A NULL InvoiceStatus fails <> 'A', because the comparison is unknown, so such headers
        ' drop out. The same holds for NULL SStatus or DStatus at every export level.
        Command &= "                    dcb.InvoiceStatus <> 'A' AND" & vbNewLine
        Command &= "                    (" & vbNewLine
        ' A header must pass these bounds here and again in the root filter of every export level.
        ' A header outside the range contributes neither present lines nor hops.
        Command &= "                        dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105) AND" & vbNewLine
        Command &= "                        dcb.DataEmissao <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
        Command &= "                    ) AND " & vbNewLine
        Command &= "                    dcb.Tipo_Doc = @Tipo_Doc" & vbNewLine
        ' p is the present set, one row per line and per distinct force value. Every path starts
        ' from one of these rows.
        Command &= "            ) p" & vbNewLine
        Command &= "            LEFT OUTER JOIN" & vbNewLine
        Command &= "            (" & vbNewLine
        ' Level-1 hops are export rows that pass all of these tests. They are active, not deleted,
        ' have a ParentId, and are issued at both ends. Neither end has status 'A'. Their source
        ' document is of @Tipo_Doc and issued in the range.
        Command &= "                -- FUTURE 1" & vbNewLine
        ' DISTINCT merges export rows that differ only in columns not selected here, such as
        ' ParentId.
        Command &= "                SELECT DISTINCT" & vbNewLine
        ' For a hop, DocumentId and LineId are the destination document and line (DId, DLineId).
        ' SourceLineId is the line it was exported from, the key the previous level joins on.
        Command &= "                    de.DId AS DocumentId, de.DCode AS DocumentCode, de.DTypeId AS TypeId, de.SLineId AS SourceLineId, de.DLineId AS LineId, de.IsExportedForce AS IsExportedForce" & vbNewLine
        Command &= "                FROM DocumentExport de" & vbNewLine
        ' The header joined here is the source document (SId). The WHERE tests on dcb columns make
        ' a match required, so exports whose source has no header row are excluded.
        Command &= "                LEFT OUTER JOIN Documento_Cb dcb ON de.SId = dcb.Codigo_Auto" & vbNewLine
        Command &= "                WHERE" & vbNewLine
        ' The IsActive, IsDeleted, ParentId, issued and status tests appear at every level and in
        ' every nested copy below. The present query applies none of them to the DocumentExport
        ' row it joins.
        Command &= "                    de.IsActive = 1 AND" & vbNewLine
        Command &= "                    de.IsDeleted = 0 AND" & vbNewLine
        Command &= "                    de.ParentId IS NOT NULL AND" & vbNewLine
        ' Both ends must be issued. An export whose destination is not issued is ignored, and the
        ' chain beyond it breaks there, since the next level has no destination line to join on.
        Command &= "                    de.SIssued = 1 AND" & vbNewLine
        Command &= "                    de.DIssued = 1 AND" & vbNewLine
        Command &= "                    de.SStatus <> 'A' AND" & vbNewLine
        Command &= "                    de.DStatus <> 'A' AND" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105) AND" & vbNewLine
        Command &= "                        dcb.DataEmissao <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
        Command &= "                    ) AND" & vbNewLine
        Command &= "                    dcb.Tipo_Doc = @Tipo_Doc" & vbNewLine
        ' Joined on the present line being the export's source line. A present line with no export
        ' keeps one row with NULL hops.
        Command &= "            ) f1 ON p.LineId = f1.SourceLineId" & vbNewLine
        Command &= "            LEFT OUTER JOIN" & vbNewLine
        Command &= "            (" & vbNewLine
        ' From level 2 on, a row qualifies when its source line is the destination line of a
        ' qualifying row one level up. The nested IN lists rebuild each level's filter back to the
        ' root, so every level stays tied to documents of the chosen type and range. A condition
        ' added to one level has to be repeated in every nested copy of that level below it.
        Command &= "                -- FUTURE 2" & vbNewLine
        Command &= "                SELECT DISTINCT" & vbNewLine
        ' Same column shape as f1, so the CASE expressions read every level the same way.
        Command &= "                    de1.DId AS DocumentId, de1.DCode AS DocumentCode, de1.DTypeId AS TypeId, de1.SLineId AS SourceLineId, de1.DLineId AS LineId, de1.IsExportedForce AS IsExportedForce" & vbNewLine
        Command &= "                FROM DocumentExport de1" & vbNewLine
        Command &= "                WHERE" & vbNewLine
        Command &= "                    de1.IsActive = 1 AND" & vbNewLine
        Command &= "                    de1.IsDeleted = 0 AND" & vbNewLine
        Command &= "                    de1.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                    de1.SIssued = 1 AND" & vbNewLine
        Command &= "                    de1.DIssued = 1 AND" & vbNewLine
        Command &= "                    de1.SStatus <> 'A' AND" & vbNewLine
        Command &= "                    de1.DStatus <> 'A' AND" & vbNewLine
        Command &= "                    (" & vbNewLine
        ' This IN list only requires the source line to be the destination of some qualifying
        ' level-1 export. The join on f1.LineId is what ties the row to one particular path.
        Command &= "                        de1.SLineId IN" & vbNewLine
        Command &= "                            (" & vbNewLine
        Command &= "                                SELECT" & vbNewLine
        Command &= "                                    de.DLineId" & vbNewLine
        Command &= "                                FROM DocumentExport de" & vbNewLine
        ' Innermost filter, identical to the f1 query, including the source-header date and type
        ' tests.
        Command &= "                                LEFT OUTER JOIN Documento_Cb dcb ON de.SId = dcb.Codigo_Auto" & vbNewLine
        Command &= "                                WHERE" & vbNewLine
        Command &= "                                    de.IsActive = 1 AND" & vbNewLine
        Command &= "                                    de.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                    de.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                    de.SIssued = 1 AND" & vbNewLine
        Command &= "                                    de.DIssued = 1 AND" & vbNewLine
        Command &= "                                    de.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                    de.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                    (" & vbNewLine
        ' The date and type tests apply only to the root export's source header. Documents reached
        ' at level 2 or deeper are not checked against the range or @Tipo_Doc.
        Command &= "                                        dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105) AND" & vbNewLine
        Command &= "                                        dcb.DataEmissao <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
        Command &= "                                    ) AND " & vbNewLine
        Command &= "                                    dcb.Tipo_Doc = @Tipo_Doc" & vbNewLine
        Command &= "                            )" & vbNewLine
        Command &= "                    )" & vbNewLine
        ' Each level joins on the previous hop's destination line, so a chain breaks at the first
        ' level with no qualifying row.
        Command &= "            ) f2 ON f1.LineId = f2.SourceLineId" & vbNewLine
        Command &= "            LEFT OUTER JOIN" & vbNewLine
        Command &= "            (" & vbNewLine
        ' FUTURE 3 to FUTURE 5 follow the f2 shape with one more nested IN per level: f3 nests
        ' two, f4 three and f5 four. Each chain ends in the f1-style test on the source header.
        Command &= "                -- FUTURE 3" & vbNewLine
        Command &= "                SELECT DISTINCT" & vbNewLine
        Command &= "                    de2.DId AS DocumentId, de2.DCode AS DocumentCode, de2.DTypeId AS TypeId, de2.SLineId AS SourceLineId, de2.DLineId AS LineId, de2.IsExportedForce AS IsExportedForce" & vbNewLine
        Command &= "                FROM DocumentExport de2" & vbNewLine
        Command &= "                WHERE" & vbNewLine
        Command &= "                    de2.IsActive = 1 AND" & vbNewLine
        Command &= "                    de2.IsDeleted = 0 AND" & vbNewLine
        Command &= "                    de2.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                    de2.SIssued = 1 AND" & vbNewLine
        Command &= "                    de2.DIssued = 1 AND" & vbNewLine
        Command &= "                    de2.SStatus <> 'A' AND" & vbNewLine
        Command &= "                    de2.DStatus <> 'A' AND" & vbNewLine
        Command &= "                    (" & vbNewLine
        ' de2's source line must be a destination of a qualifying de1 row. That de1 row must in
        ' turn start from a destination of a qualifying root export.
        Command &= "                        de2.SLineId IN" & vbNewLine
        Command &= "                            (" & vbNewLine
        Command &= "                                SELECT" & vbNewLine
        Command &= "                                    de1.DLineId" & vbNewLine
        Command &= "                                FROM DocumentExport de1" & vbNewLine
        Command &= "                                WHERE" & vbNewLine
        Command &= "                                    de1.IsActive = 1 AND" & vbNewLine
        Command &= "                                    de1.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                    de1.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                    de1.SIssued = 1 AND" & vbNewLine
        Command &= "                                    de1.DIssued = 1 AND" & vbNewLine
        Command &= "                                    de1.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                    de1.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                    (" & vbNewLine
        Command &= "                                        de1.SLineId IN" & vbNewLine
        Command &= "                                            (" & vbNewLine
        Command &= "                                                SELECT" & vbNewLine
        Command &= "                                                    de.DLineId" & vbNewLine
        Command &= "                                                FROM DocumentExport de" & vbNewLine
        Command &= "                                                LEFT OUTER JOIN Documento_Cb dcb ON de.SId = dcb.Codigo_Auto" & vbNewLine
        Command &= "                                                WHERE" & vbNewLine
        Command &= "                                                    de.IsActive = 1 AND" & vbNewLine
        Command &= "                                                    de.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                                    de.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                                    de.SIssued = 1 AND" & vbNewLine
        Command &= "                                                    de.DIssued = 1 AND" & vbNewLine
        Command &= "                                                    de.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                                    de.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                                    (" & vbNewLine
        Command &= "                                                        dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105) AND" & vbNewLine
        Command &= "                                                        dcb.DataEmissao <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
        Command &= "                                                    ) AND" & vbNewLine
        Command &= "                                                    dcb.Tipo_Doc = @Tipo_Doc" & vbNewLine
        Command &= "                                            )" & vbNewLine
        Command &= "                                    )" & vbNewLine
        Command &= "                            )" & vbNewLine
        Command &= "                    )" & vbNewLine
        ' f3 starts from f2's destination line. When f2 is NULL on a path, f2.LineId is NULL and
        ' no f3 row can match it.
        Command &= "            ) f3 ON f2.LineId = f3.SourceLineId" & vbNewLine
        Command &= "            LEFT OUTER JOIN " & vbNewLine
        Command &= "            (" & vbNewLine
        Command &= "                -- FUTURE 4" & vbNewLine
        Command &= "                SELECT DISTINCT" & vbNewLine
        ' Like the other levels, de3 selects its destination columns as DocumentId and LineId, so
        ' f4.LineId is the line the next level starts from.
        Command &= "                    de3.DId AS DocumentId, de3.DCode AS DocumentCode, de3.DTypeId AS TypeId, de3.SLineId AS SourceLineId, de3.DLineId AS LineId, de3.IsExportedForce AS IsExportedForce" & vbNewLine
        Command &= "                FROM DocumentExport de3" & vbNewLine
        Command &= "                WHERE" & vbNewLine
        Command &= "                    de3.IsActive = 1 AND" & vbNewLine
        Command &= "                    de3.IsDeleted = 0 AND" & vbNewLine
        Command &= "                    de3.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                    de3.SIssued = 1 AND" & vbNewLine
        Command &= "                    de3.DIssued = 1 AND" & vbNewLine
        Command &= "                    de3.SStatus <> 'A' AND" & vbNewLine
        Command &= "                    de3.DStatus <> 'A' AND" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        de3.SLineId IN" & vbNewLine
        Command &= "                            (" & vbNewLine
        Command &= "                                SELECT" & vbNewLine
        Command &= "                                    de2.DLineId" & vbNewLine
        Command &= "                                FROM DocumentExport de2" & vbNewLine
        Command &= "                                WHERE" & vbNewLine
        Command &= "                                    de2.IsActive = 1 AND" & vbNewLine
        Command &= "                                    de2.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                    de2.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                    de2.SIssued = 1 AND" & vbNewLine
        Command &= "                                    de2.DIssued = 1 AND" & vbNewLine
        Command &= "                                    de2.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                    de2.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                    (" & vbNewLine
        Command &= "                                        de2.SLineId IN" & vbNewLine
        Command &= "                                            (" & vbNewLine
        Command &= "                                                SELECT" & vbNewLine
        Command &= "                                                    de1.DLineId" & vbNewLine
        Command &= "                                                FROM DocumentExport de1" & vbNewLine
        Command &= "                                                WHERE" & vbNewLine
        Command &= "                                                    de1.IsActive = 1 AND" & vbNewLine
        Command &= "                                                    de1.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                                    de1.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                                    de1.SIssued = 1 AND" & vbNewLine
        Command &= "                                                    de1.DIssued = 1 AND" & vbNewLine
        Command &= "                                                    de1.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                                    de1.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                                    (" & vbNewLine
        Command &= "                                                        de1.SLineId IN" & vbNewLine
        Command &= "                                                            (" & vbNewLine
        Command &= "                                                                SELECT" & vbNewLine
        Command &= "                                                                    de.DLineId" & vbNewLine
        Command &= "                                                                FROM DocumentExport de" & vbNewLine
        Command &= "                                                                LEFT OUTER JOIN Documento_Cb dcb ON de.SId = dcb.Codigo_Auto" & vbNewLine
        Command &= "                                                                WHERE" & vbNewLine
        Command &= "                                                                    de.IsActive = 1 AND" & vbNewLine
        Command &= "                                                                    de.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                                                    de.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                                                    de.SIssued = 1 AND" & vbNewLine
        Command &= "                                                                    de.DIssued = 1 AND" & vbNewLine
        Command &= "                                                                    de.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                                                    de.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                                                    (" & vbNewLine
        Command &= "                                                                        dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105) AND" & vbNewLine
        Command &= "                                                                        dcb.DataEmissao <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
        Command &= "                                                                    ) AND" & vbNewLine
        Command &= "                                                                    dcb.Tipo_Doc = @Tipo_Doc" & vbNewLine
        Command &= "                                                            )" & vbNewLine
        Command &= "                                                    )" & vbNewLine
        Command &= "                                            )" & vbNewLine
        Command &= "                                    )" & vbNewLine
        Command &= "                            )" & vbNewLine
        Command &= "                    )" & vbNewLine
        ' f4 starts from f3's destination line, the same way every level starts from the one
        ' above.
        Command &= "            ) f4 ON f3.LineId = f4.SourceLineId" & vbNewLine
        Command &= "            LEFT OUTER JOIN" & vbNewLine
        Command &= "            (" & vbNewLine
        Command &= "                -- FUTURE 5" & vbNewLine
        Command &= "                SELECT DISTINCT" & vbNewLine
        Command &= "                    de4.DId AS DocumentId, de4.DCode AS DocumentCode, de4.DTypeId AS TypeId, de4.SLineId AS SourceLineId, de4.DLineId AS LineId, de4.IsExportedForce AS IsExportedForce" & vbNewLine
        Command &= "                FROM DocumentExport de4" & vbNewLine
        Command &= "                WHERE" & vbNewLine
        Command &= "                    de4.IsActive = 1 AND" & vbNewLine
        Command &= "                    de4.IsDeleted = 0 AND" & vbNewLine
        Command &= "                    de4.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                    de4.SIssued = 1 AND" & vbNewLine
        Command &= "                    de4.DIssued = 1 AND" & vbNewLine
        Command &= "                    de4.SStatus <> 'A' AND" & vbNewLine
        Command &= "                    de4.DStatus <> 'A' AND" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        de4.SLineId IN" & vbNewLine
        Command &= "                            (" & vbNewLine
        Command &= "                                SELECT" & vbNewLine
        Command &= "                                    de3.DLineId" & vbNewLine
        Command &= "                                FROM DocumentExport de3" & vbNewLine
        Command &= "                                WHERE" & vbNewLine
        Command &= "                                    de3.IsActive = 1 AND" & vbNewLine
        Command &= "                                    de3.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                    de3.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                    de3.SIssued = 1 AND" & vbNewLine
        Command &= "                                    de3.DIssued = 1 AND" & vbNewLine
        Command &= "                                    de3.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                    de3.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                    (" & vbNewLine
        Command &= "                                        de3.SLineId IN" & vbNewLine
        Command &= "                                            (" & vbNewLine
        Command &= "                                                SELECT" & vbNewLine
        Command &= "                                                    de2.DLineId" & vbNewLine
        Command &= "                                                FROM DocumentExport de2" & vbNewLine
        Command &= "                                                WHERE" & vbNewLine
        Command &= "                                                    de2.IsActive = 1 AND" & vbNewLine
        Command &= "                                                    de2.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                                    de2.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                                    de2.SIssued = 1 AND" & vbNewLine
        Command &= "                                                    de2.DIssued = 1 AND" & vbNewLine
        Command &= "                                                    de2.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                                    de2.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                                    (" & vbNewLine
        Command &= "                                                        de2.SLineId IN" & vbNewLine
        Command &= "                                                            (" & vbNewLine
        Command &= "                                                                SELECT" & vbNewLine
        Command &= "                                                                    de1.DLineId" & vbNewLine
        Command &= "                                                                FROM DocumentExport de1" & vbNewLine
        Command &= "                                                                WHERE" & vbNewLine
        Command &= "                                                                    de1.IsActive = 1 AND" & vbNewLine
        Command &= "                                                                    de1.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                                                    de1.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                                                    de1.SIssued = 1 AND" & vbNewLine
        Command &= "                                                                    de1.DIssued = 1 AND" & vbNewLine
        Command &= "                                                                    de1.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                                                    de1.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                                                    (" & vbNewLine
        Command &= "                                                                        de1.SLineId IN" & vbNewLine
        Command &= "                                                                            (" & vbNewLine
        Command &= "                                                                                SELECT" & vbNewLine
        Command &= "                                                                                    de.DLineId" & vbNewLine
        Command &= "                                                                                FROM DocumentExport de" & vbNewLine
        ' Only the root of each nested chain joins Documento_Cb. The deeper levels are tied to the
        ' range and @Tipo_Doc only through this innermost test.
        Command &= "                                                                                LEFT OUTER JOIN Documento_Cb dcb ON de.SId = dcb.Codigo_Auto" & vbNewLine
        Command &= "                                                                                WHERE" & vbNewLine
        Command &= "                                                                                    de.IsActive = 1 AND" & vbNewLine
        Command &= "                                                                                    de.IsDeleted = 0 AND" & vbNewLine
        Command &= "                                                                                    de.ParentId IS NOT NULL AND" & vbNewLine
        Command &= "                                                                                    de.SIssued = 1 AND" & vbNewLine
        Command &= "                                                                                    de.DIssued = 1 AND" & vbNewLine
        Command &= "                                                                                    de.SStatus <> 'A' AND" & vbNewLine
        Command &= "                                                                                    de.DStatus <> 'A' AND" & vbNewLine
        Command &= "                                                                                    (" & vbNewLine
        Command &= "                                                                                        dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105) AND" & vbNewLine
        Command &= "                                                                                        dcb.DataEmissao <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
        Command &= "                                                                                    ) AND" & vbNewLine
        Command &= "                                                                                    dcb.Tipo_Doc = @Tipo_Doc" & vbNewLine
        Command &= "                                                                            )" & vbNewLine
        Command &= "                                                                    )" & vbNewLine
        Command &= "                                                            )" & vbNewLine
        Command &= "                                                    )" & vbNewLine
        Command &= "                                            )" & vbNewLine
        Command &= "                                    )" & vbNewLine
        Command &= "                            )" & vbNewLine
        Command &= "                    )" & vbNewLine
        ' f5 is the last level. Anything exported onward from an f5 line is not looked at.
        Command &= "            ) f5 ON f4.LineId = f5.SourceLineId" & vbNewLine
        ' Groups on every column of every hop, so a path repeated by the present-line copies above
        ' yields one row.
        Command &= "        GROUP BY" & vbNewLine
        ' Every non-aggregated column in the SELECT list has to appear in the GROUP BY, which is
        ' why all five columns of each level are listed here.
        Command &= "            p.DocumentId, p.DocumentCode, p.TypeId, p.SourceLineId, p.LineId," & vbNewLine
        Command &= "            f1.DocumentId, f1.DocumentCode, f1.TypeId, f1.SourceLineId, f1.LineId," & vbNewLine
        Command &= "            f2.DocumentId, f2.DocumentCode, f2.TypeId, f2.SourceLineId, f2.LineId," & vbNewLine
        Command &= "            f3.DocumentId, f3.DocumentCode, f3.TypeId, f3.SourceLineId, f3.LineId," & vbNewLine
        Command &= "            f4.DocumentId, f4.DocumentCode, f4.TypeId, f4.SourceLineId, f4.LineId," & vbNewLine
        Command &= "            f5.DocumentId, f5.DocumentCode, f5.TypeId, f5.SourceLineId, f5.LineId" & vbNewLine
        ' dlet holds one row per distinct path: a present line plus up to five hops, with a
        ' MIN-combined force value for each.
        Command &= "    ) dlet -- Document Lines Export Tracking " & vbNewLine
        ' dletgrp holds dlet's rows scored per category. Its DocumentLineId is p's LineId.
        Command &= ") dletgrp" & vbNewLine
        ' Gives one T0 row per (document, line). A line with no exports still gets a row, because
        ' its p row survives all the LEFT JOINs with NULL hops and scores 0 for every category P's
        ' own type does not match.
        Command &= "GROUP BY DocumentId, DocumentLineId" & vbNewLine
        ' T1 holds one row per header. Its flags are Bit, and the line lists are "LineId,flag"
        ' strings.
        Command &= "DECLARE @DocumentExportedStatus_T1 TABLE (" & vbNewLine
        ' Id is a Documento_Cb Codigo_Auto. Unlike T0, T1 has one row per header.
        Command &= "    Id BigInt" & vbNewLine
        Command &= "    , IsExportedOP Bit" & vbNewLine
        Command &= "    , IsExportedGRM Bit" & vbNewLine
        Command &= "    , IsExportedGT Bit" & vbNewLine
        Command &= "    , IsExportedGTO Bit" & vbNewLine
        Command &= "    , IsExportedFT Bit" & vbNewLine
        Command &= "    , IsExportedNTC Bit" & vbNewLine
        ' LinesCount is the number of T0 rows for the header, or 0 when it has none.
        Command &= "    , LinesCount Int" & vbNewLine
        Command &= "    , ExportedOPLinesCount Int" & vbNewLine
        ' Decimal(5,2) holds values up to 999.99, so any percentage from 0.00 to 100.00 fits.
        Command &= "    , ExportedOPLinesPercent Decimal(5,2)" & vbNewLine
        ' Each pair is the line id's digits, a comma and one flag digit, with ';' between pairs.
        ' Example: with 7-digit line ids each pair after the first takes 10 characters, so about
        ' 800 lines fit in 8000.
        Command &= "    , OPLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedGRMLinesCount Int" & vbNewLine
        Command &= "    , ExportedGRMLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , GRMLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedGTLinesCount Int" & vbNewLine
        Command &= "    , ExportedGTLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , GTLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedGTOLinesCount Int" & vbNewLine
        Command &= "    , ExportedGTOLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , GTOLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedFTLinesCount Int" & vbNewLine
        Command &= "    , ExportedFTLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , FTLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedNTCLinesCount Int" & vbNewLine
        Command &= "    , ExportedNTCLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , NTCLines VARCHAR(8000)" & vbNewLine
        Command &= ")" & vbNewLine
        ' Every header of @Tipo_Doc issued in the range gets a row here. Unlike the present-line
        ' query, there is no Emitir or InvoiceStatus test at this level. Headers with no T0 rows
        ' get NULL from the OUTER APPLY, and the ISNULLs turn those into zeros.
        Command &= "INSERT INTO @DocumentExportedStatus_T1" & vbNewLine
        Command &= "SELECT" & vbNewLine
        ' Each T1 row belongs to one header, and the OUTER APPLY below reads the T0 rows carrying
        ' this Id.
        Command &= "    dcb.Codigo_Auto" & vbNewLine
        ' A document's category flag is 1 in two cases. Either every one of its lines reached the
        ' category (MIN = 1), or reached-plus-forced lines equal the line count. Example: 4 lines,
        ' 3 reached and 1 forced gives 3 + 1 = 4 = LinesCount, so 1. With no T0 rows, LinesCount
        ' falls back to 1 and the count to 0, so the flag is 0.
        Command &= "    ,CASE ISNULL(de.IsExportedOP, 0) WHEN 1 THEN 1 ELSE (CASE ISNULL(de.LinesCount, 1) WHEN ISNULL(de.ExportedOPLinesCount, 0) THEN 1 ELSE 0 END) END" & vbNewLine
        Command &= "    ,CASE ISNULL(de.IsExportedGRM, 0) WHEN 1 THEN 1 ELSE (CASE ISNULL(de.LinesCount, 1) WHEN ISNULL(de.ExportedGRMLinesCount, 0) THEN 1 ELSE 0 END) END" & vbNewLine
        Command &= "    ,CASE ISNULL(de.IsExportedGT, 0) WHEN 1 THEN 1 ELSE (CASE ISNULL(de.LinesCount, 1) WHEN ISNULL(de.ExportedGTLinesCount, 0) THEN 1 ELSE 0 END) END" & vbNewLine
        Command &= "    ,CASE ISNULL(de.IsExportedGTO, 0) WHEN 1 THEN 1 ELSE (CASE ISNULL(de.LinesCount, 1) WHEN ISNULL(de.ExportedGTOLinesCount, 0) THEN 1 ELSE 0 END) END" & vbNewLine
        Command &= "    ,CASE ISNULL(de.IsExportedFT, 0) WHEN 1 THEN 1 ELSE (CASE ISNULL(de.LinesCount, 1) WHEN ISNULL(de.ExportedFTLinesCount, 0) THEN 1 ELSE 0 END) END" & vbNewLine
        Command &= "    ,CASE ISNULL(de.IsExportedNTC, 0) WHEN 1 THEN 1 ELSE (CASE ISNULL(de.LinesCount, 1) WHEN ISNULL(de.ExportedNTCLinesCount, 0) THEN 1 ELSE 0 END) END" & vbNewLine
        ' LinesCount is reported as 0 for a document with no T0 rows. The flag tests above use 1
        ' for the same case so that they do not compare 0 with 0.
        Command &= "    ,ISNULL(de.LinesCount, 0)" & vbNewLine
        ' Counts default to 0 and percentages to 0.00 for headers with no T0 rows.
        Command &= "    ,ISNULL(de.ExportedOPLinesCount, 0)" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedOPLinesPercent, 0) " & vbNewLine
        ' The line list has no ISNULL, so it stays NULL for a header with no T0 rows. Readers of
        ' ExportedOPLines must allow NULL.
        Command &= "    ,de.ExportedOPLines" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedGRMLinesCount, 0)" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedGRMLinesPercent, 0) " & vbNewLine
        Command &= "    ,de.ExportedGRMLines" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedGTLinesCount, 0)" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedGTLinesPercent, 0) " & vbNewLine
        Command &= "    ,de.ExportedGTLines" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedGTOLinesCount, 0)" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedGTOLinesPercent, 0) " & vbNewLine
        Command &= "    ,de.ExportedGTOLines" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedFTLinesCount, 0)" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedFTLinesPercent, 0) " & vbNewLine
        Command &= "    ,de.ExportedFTLines" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedNTCLinesCount, 0)" & vbNewLine
        Command &= "    ,ISNULL(de.ExportedNTCLinesPercent, 0) " & vbNewLine
        Command &= "    ,de.ExportedNTCLines" & vbNewLine
        Command &= "FROM DOCUMENTO_CB dcb" & vbNewLine
        ' The APPLY is correlated: HAVING Id = dcb.Codigo_Auto picks the current header's group
        ' out of T0.
        Command &= "OUTER APPLY" & vbNewLine
        Command &= "    (" & vbNewLine
        Command &= "        SELECT" & vbNewLine
        ' Id is selected so the HAVING can compare it. T1 takes its Id from dcb.Codigo_Auto, not
        ' from here.
        Command &= "            Id" & vbNewLine
        ' MIN over the 0/1 reached flags is 1 only when every line scored 1. Flags 1, 1, 0 give 0.
        Command &= "            ,MIN(IsExportedOP) AS IsExportedOP" & vbNewLine
        Command &= "            ,MIN(IsExportedGRM) AS IsExportedGRM" & vbNewLine
        Command &= "            ,MIN(IsExportedGT) AS IsExportedGT" & vbNewLine
        Command &= "            ,MIN(IsExportedGTO) AS IsExportedGTO" & vbNewLine
        Command &= "            ,MIN(IsExportedFT) AS IsExportedFT" & vbNewLine
        Command &= "            ,MIN(IsExportedNTC) AS IsExportedNTC" & vbNewLine
        ' Counts T0 rows, which are one per present line of the header.
        Command &= "            ,COUNT(*) AS LinesCount" & vbNewLine
        ' Adds reached lines to forced lines that did not reach, so no line is counted twice.
        ' Example: reached flags (1,0,0) and forced flags (1,1,0) give 1 + 1 = 2.
        Command &= "            ,SUM(IsExportedOP) + SUM(CASE IsExportedOP WHEN 1 THEN 0 ELSE IsExportedOPForce END) AS ExportedOPLinesCount" & vbNewLine
        ' The percentage uses reached lines only; forced lines are left out. Example: 3 reached of
        ' 4 lines gives 3.00 * 100 / 4 = 75.00, stored as Decimal(5,2). The sum and the count are
        ' cast to DECIMAL(18,2) so large line counts fit; the result never exceeds 100.00.
        Command &= "            ,CAST(SUM(IsExportedOP) AS DECIMAL(18,2)) * CAST(100 AS DECIMAL(5,2)) / CAST(COUNT(*) AS DECIMAL(18,2)) AS ExportedOPLinesPercent" & vbNewLine
        ' Builds "LineId,flag" pairs joined by ';', for example "101,1;102,0". STUFF drops the
        ' leading ';'. The flag is the reached flag only, forced lines show 0. The inner SELECT
        ' has no ORDER BY, so pair order is not fixed.
        Command &= "            ,STUFF" & vbNewLine
        Command &= "                (" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        SELECT " & vbNewLine
        ' CAST to VARCHAR with no length gives 30 characters, enough for any BigInt. The reached
        ' flag is 0 or 1, so each pair ends in a single digit.
        Command &= "                            ';' + CAST(LineId AS VARCHAR) + ',' + CAST(IsExportedOP AS VARCHAR)" & vbNewLine
        Command &= "                        FROM @DocumentExportedStatus_T0" & vbNewLine
        ' Correlates on the outer header rather than on the group. The HAVING makes the two the
        ' same Id.
        Command &= "                        WHERE Id = dcb.Codigo_Auto" & vbNewLine
        ' FOR XML PATH('') with an unnamed column concatenates the rows into one string without
        ' element tags. The content is only digits, commas and semicolons, so XML escaping does
        ' not change it.
        Command &= "                        FOR XML PATH('')" & vbNewLine
        Command &= "                    ), 1, 1, ''" & vbNewLine
        Command &= "                ) AS ExportedOPLines" & vbNewLine
        ' GRM, GT, GTO, FT and NTC repeat the OP count, percentage and line-list logic with their
        ' own columns.
        Command &= "            ,SUM(IsExportedGRM) + SUM(CASE IsExportedGRM WHEN 1 THEN 0 ELSE IsExportedGRMForce END) AS ExportedGRMLinesCount" & vbNewLine
        ' Example for GRM: 1 reached line out of 3 gives 100/3, stored in Decimal(5,2) as 33.33.
        Command &= "            ,CAST(SUM(IsExportedGRM) AS DECIMAL(18,2)) * CAST(100 AS DECIMAL(5,2)) / CAST(COUNT(*) AS DECIMAL(18,2)) AS ExportedGRMLinesPercent" & vbNewLine
        Command &= "            ,STUFF" & vbNewLine
        Command &= "                (" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        SELECT " & vbNewLine
        Command &= "                            ';' + CAST(LineId AS VARCHAR) + ',' + CAST(IsExportedGRM AS VARCHAR)" & vbNewLine
        Command &= "                        FROM @DocumentExportedStatus_T0" & vbNewLine
        Command &= "                        WHERE Id = dcb.Codigo_Auto" & vbNewLine
        Command &= "                        FOR XML PATH('')" & vbNewLine
        Command &= "                    ), 1, 1, ''" & vbNewLine
        Command &= "                ) AS ExportedGRMLines" & vbNewLine
        Command &= "            ,SUM(IsExportedGT) + SUM(CASE IsExportedGT WHEN 1 THEN 0 ELSE IsExportedGTForce END) AS ExportedGTLinesCount" & vbNewLine
        Command &= "            ,CAST(SUM(IsExportedGT) AS DECIMAL(18,2)) * CAST(100 AS DECIMAL(5,2)) / CAST(COUNT(*) AS DECIMAL(18,2)) AS ExportedGTLinesPercent" & vbNewLine
        Command &= "            ,STUFF" & vbNewLine
        Command &= "                (" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        SELECT " & vbNewLine
        Command &= "                            ';' + CAST(LineId AS VARCHAR) + ',' + CAST(IsExportedGT AS VARCHAR)" & vbNewLine
        Command &= "                        FROM @DocumentExportedStatus_T0" & vbNewLine
        Command &= "                        WHERE Id = dcb.Codigo_Auto" & vbNewLine
        Command &= "                        FOR XML PATH('')" & vbNewLine
        Command &= "                    ), 1, 1, ''" & vbNewLine
        Command &= "                ) AS ExportedGTLines" & vbNewLine
        Command &= "            ,SUM(IsExportedGTO) + SUM(CASE IsExportedGTO WHEN 1 THEN 0 ELSE IsExportedGTOForce END) AS ExportedGTOLinesCount" & vbNewLine
        Command &= "            ,CAST(SUM(IsExportedGTO) AS DECIMAL(18,2)) * CAST(100 AS DECIMAL(5,2)) / CAST(COUNT(*) AS DECIMAL(18,2)) AS ExportedGTOLinesPercent" & vbNewLine
        Command &= "            ,STUFF" & vbNewLine
        Command &= "                (" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        SELECT " & vbNewLine
        Command &= "                            ';' + CAST(LineId AS VARCHAR) + ',' + CAST(IsExportedGTO AS VARCHAR)" & vbNewLine
        Command &= "                        FROM @DocumentExportedStatus_T0" & vbNewLine
        Command &= "                        WHERE Id = dcb.Codigo_Auto" & vbNewLine
        Command &= "                        FOR XML PATH('')" & vbNewLine
        Command &= "                    ), 1, 1, ''" & vbNewLine
        Command &= "                ) AS ExportedGTOLines" & vbNewLine
        Command &= "            ,SUM(IsExportedFT) + SUM(CASE IsExportedFT WHEN 1 THEN 0 ELSE IsExportedFTForce END) AS ExportedFTLinesCount" & vbNewLine
        Command &= "            ,CAST(SUM(IsExportedFT) AS DECIMAL(18,2)) * CAST(100 AS DECIMAL(5,2)) / CAST(COUNT(*) AS DECIMAL(18,2)) AS ExportedFTLinesPercent" & vbNewLine
        Command &= "            ,STUFF" & vbNewLine
        Command &= "                (" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        SELECT " & vbNewLine
        Command &= "                            ';' + CAST(LineId AS VARCHAR) + ',' + CAST(IsExportedFT AS VARCHAR)" & vbNewLine
        Command &= "                        FROM @DocumentExportedStatus_T0" & vbNewLine
        Command &= "                        WHERE Id = dcb.Codigo_Auto" & vbNewLine
        Command &= "                        FOR XML PATH('')" & vbNewLine
        Command &= "                    ), 1, 1, ''" & vbNewLine
        Command &= "                ) AS ExportedFTLines " & vbNewLine
        Command &= "            ,SUM(IsExportedNTC) + SUM(CASE IsExportedNTC WHEN 1 THEN 0 ELSE IsExportedNTCForce END) AS ExportedNTCLinesCount" & vbNewLine
        Command &= "            ,CAST(SUM(IsExportedNTC) AS DECIMAL(18,2)) * CAST(100 AS DECIMAL(5,2)) / CAST(COUNT(*) AS DECIMAL(18,2)) AS ExportedNTCLinesPercent" & vbNewLine
        Command &= "            ,STUFF" & vbNewLine
        Command &= "                (" & vbNewLine
        Command &= "                    (" & vbNewLine
        Command &= "                        SELECT " & vbNewLine
        Command &= "                            ';' + CAST(LineId AS VARCHAR) + ',' + CAST(IsExportedNTC AS VARCHAR)" & vbNewLine
        Command &= "                        FROM @DocumentExportedStatus_T0" & vbNewLine
        Command &= "                        WHERE Id = dcb.Codigo_Auto" & vbNewLine
        Command &= "                        FOR XML PATH('')" & vbNewLine
        Command &= "                    ), 1, 1, ''" & vbNewLine
        Command &= "                ) AS ExportedNTCLines " & vbNewLine
        ' For each header row of the outer query, the subquery reads all of T0 and groups it by
        ' Id. The HAVING then keeps the current header's group, or none.
        Command &= "        FROM @DocumentExportedStatus_T0" & vbNewLine
        Command &= "        GROUP BY Id" & vbNewLine
        ' HAVING filters after grouping. When no T0 row has this Id, the subquery yields no row at
        ' all, and the OUTER APPLY supplies NULLs.
        Command &= "        HAVING Id = dcb.Codigo_Auto" & vbNewLine
        Command &= "    ) de " & vbNewLine
        ' Example: a header of the type and range with Emitir = 0 has no T0 rows. It gets a T1 row
        ' with zero counts and all six flags 0 (1 against 0 in each test), and the final filter
        ' drops it.
        Command &= "WHERE" & vbNewLine
        Command &= "    (" & vbNewLine
        Command &= "        dcb.DataEmissao >= CONVERT(DATETIME, @BeginDateTime, 105) AND" & vbNewLine
        Command &= "        dcb.DataEmissao <= CONVERT(DATETIME, @EndDateTime, 105)" & vbNewLine
        Command &= "    ) AND" & vbNewLine
        Command &= "dcb.Tipo_Doc = @Tipo_Doc" & vbNewLine
        ' TCommonFilter mirrors T1 column for column. The INSERT below uses SELECT *, which
        ' matches columns by position. Both declarations must keep the same order and types, even
        ' though the line-list columns are named differently.
        Command &= "DECLARE @DocumentExportedStatus_TCommonFilter TABLE (" & vbNewLine
        Command &= "    Id BigInt" & vbNewLine
        Command &= "    , IsExportedOP Bit" & vbNewLine
        Command &= "    , IsExportedGRM Bit" & vbNewLine
        Command &= "    , IsExportedGT Bit" & vbNewLine
        Command &= "    , IsExportedGTO Bit" & vbNewLine
        Command &= "    , IsExportedFT Bit" & vbNewLine
        Command &= "    , IsExportedNTC Bit" & vbNewLine
        Command &= "    , LinesCount Int" & vbNewLine
        Command &= "    , ExportedOPLinesCount Int" & vbNewLine
        Command &= "    , ExportedOPLinesPercent Decimal(5,2)" & vbNewLine
        ' The column is named ExportedOPLines here, while T1 calls it OPLines. The returned column
        ' takes this name.
        Command &= "    , ExportedOPLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedGRMLinesCount Int" & vbNewLine
        Command &= "    , ExportedGRMLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , ExportedGRMLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedGTLinesCount Int" & vbNewLine
        Command &= "    , ExportedGTLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , ExportedGTLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedGTOLinesCount Int" & vbNewLine
        Command &= "    , ExportedGTOLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , ExportedGTOLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedFTLinesCount Int" & vbNewLine
        Command &= "    , ExportedFTLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , ExportedFTLines VARCHAR(8000)" & vbNewLine
        Command &= "    , ExportedNTCLinesCount Int" & vbNewLine
        Command &= "    , ExportedNTCLinesPercent Decimal(5,2)" & vbNewLine
        Command &= "    , ExportedNTCLines VARCHAR(8000)" & vbNewLine
        Command &= ")" & vbNewLine
        ' The copy applies no filter, so TCommonFilter holds exactly T1's rows.
        Command &= "INSERT INTO @DocumentExportedStatus_TCommonFilter" & vbNewLine
        Command &= "    SELECT * FROM @DocumentExportedStatus_T1" & vbNewLine
        Command &= "--WHERE IsExportedFT = 1" & vbNewLine
        Command &= "-- ORDER BY dcb.DataEmissao" & vbNewLine
        Command &= vbNewLine
        ' Only documents with at least one category flag set are returned. Bit columns are cast to
        ' INT because bit values cannot be added. Result column names come from TCommonFilter.
        Command &= "SELECT tcf.* FROM @DocumentExportedStatus_TCommonFilter tcf" & vbNewLine
        ' Each flag cast to INT is 0 or 1, so the sum runs from 0 to 6. Example: a header with
        ' only FT = 1 sums to 1 and is kept.
        Command &= "WHERE CAST(IsExportedOP AS INT) + CAST(IsExportedGRM AS INT) + CAST(IsExportedGT AS INT) + CAST(IsExportedGTO AS INT) + CAST(IsExportedFT AS INT) + CAST(IsExportedNTC AS INT) > 0" & vbNewLine

        ' The outcome is read from SuccessOperation after the call. On failure the exception is
        ' taken from LastException for logging.
        DocumentExportedStatusTable = Me.ModelContext.ExecuteReader(Command, Params, SuccessOperation)
        ' SuccessOperation is tested before the table, so a failed call returns Nothing whatever
        ' ExecuteReader handed back.
        If (SuccessOperation = False) Then

            ' The error is logged, not rethrown, and the method goes on to return Nothing.
            Me.ModelContext.LogException(Me.ModelContext.LastException)

            ' Callers see Nothing both for a failed query and for a missing table, and must handle
            ' Nothing.
            Return Nothing

        End If
        ' A successful call can still yield Nothing for the table. That case returns Nothing
        ' without logging.
        If (IsNothing(DocumentExportedStatusTable)) Then

            Return Nothing

        Else

            ' The table can have zero rows when no header in range reached any category. An empty
            ' table is returned in that case, not Nothing.
            Return DocumentExportedStatusTable

        End If

    End Function

#End Region

End Class
End Namespace
