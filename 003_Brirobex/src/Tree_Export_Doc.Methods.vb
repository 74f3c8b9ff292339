' Helper methods for an export form that copies a document's lines and their dependent rows into
' another document, and keeps the cross-reference fields, bar codes and the document-type counter
' up to date. Each method builds one or more SQL statements and runs them through _modelContext.
' Failures are logged from LastException and turned into a sentinel return value, so the methods
' never throw back to their callers. Boolean methods return False on failure, Long lookups return
' -1 on failure and 0 when no row exists, and string lookups return Nothing. Every bound value is
' sent as a VarChar parameter built by AddParameter.
Imports System.Data.SqlClient
Imports BrirobexDXFLib
Imports BrirobexDXFLib.BrirobexDXFDraw
Imports Brirobex.Model

Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Member Variables"

#End Region

#Region "Methods"

    Private Function Actualiza_CodBarras_Linha(ByVal DestinationId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        Dim sql As String = _
            "UPDATE Documento_Ln SET LineOrder = Codigo_Auto, CBarras = '*L-' + (SELECT CAST(Codigo_Auto AS VARCHAR)) + '*' WHERE CODIGO = " & DestinationId

        ' The statement's return value is not used. The method relies on the call to set success,
        ' and this pattern repeats in every method below.
        Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns the Codigo of the Documento_Work_Cb row for NewCodigoDoc and creates that row first
    ''' if it does not exist. It returns -1 if the query fails and 0 if no row comes back.
    ''' </summary>
    Private Function CriaWorkCb(ByVal NewCodigoDoc As String) As Long
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False
        Dim result As Object = Nothing

        ' The existence check runs in the same batch as the insert. Repeated calls for the same
        ' document code therefore reuse one row and return the same Codigo instead of adding
        ' duplicates.
        Dim sql As String = _
            "IF NOT EXISTS (SELECT TOP 1 CodDocumento FROM Documento_Work_Cb WHERE CodDocumento = @CodDocumento) BEGIN INSERT INTO Documento_Work_Cb (CodDocumento) VALUES (@CodDocumento) END SELECT TOP 1 Codigo FROM Documento_Work_Cb WHERE CodDocumento = @CodDocumento"

        AddParameter(parameters, "@CodDocumento", NewCodigoDoc)

        result = _modelContext.ExecuteScalar(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return -1
        ElseIf IsNothing(result) Then
            Return 0
        End If

        Return CLng(result)
    End Function

    ''' <summary>
    ''' Copies all Perfil_VD_Documento rows of the source line to the destination line, rewriting
    ''' only the Codigo key. If the source line has no rows, nothing is inserted and the method
    ''' still returns True.
    ''' </summary>
    Private Function ExportaPerfilLinha(ByVal SourceLineId As Long, ByVal DestinationLineId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        Dim sql As String = _
            "INSERT INTO Perfil_VD_Documento (Codigo, Quant_A, Med_A, Quant_B, Med_B, Quant_C, Med_C, Quant_D, Med_D, Cod_Perfil, Corte_Recto, Corte_Inclinado, Cruzeta, Med_ACt, Med_BCt, Med_CCt, Med_DCt) " & _
            " (SELECT " & DestinationLineId & " AS Codigo, Quant_A, Med_A, Quant_B, Med_B, Quant_C, Med_C, Quant_D, Med_D, Cod_Perfil, Corte_Recto, Corte_Inclinado, Cruzeta, Med_ACt, Med_BCt, Med_CCt, Med_DCt FROM Perfil_VD_Documento WHERE Codigo = " & SourceLineId.ToString & ")"

        Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same copy as ExportaPerfilLinha, but for Rincao_VD_Documento, whose line key column is
    ''' Linha_Doc rather than Codigo.
    ''' </summary>
    Private Function ExportaRincaoLinha(ByVal SourceLineId As Long, ByVal DestinationLineId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        Dim sql As String = _
            "INSERT INTO Rincao_VD_Documento (Linha_Doc, Largura, Inicio, Fim, Vertical, Horizontal, Margem) " & _
            "(SELECT " & DestinationLineId & " AS Linha_Doc, Largura, Inicio, Fim, Vertical, Horizontal, Margem FROM Rincao_VD_Documento WHERE Linha_Doc = " & SourceLineId.ToString & ")"

        Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Copies the Agravamentos_Linha rows of the source line (Descricao, Valor, Metodo) to the
    ''' destination line. Zero matching rows still counts as success.
    ''' </summary>
    Private Function ExportaAgravamentosLinha(ByVal SourceLineId As Long, ByVal DestinationLineId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        Dim sql As String = _
            "INSERT INTO Agravamentos_Linha (Codigo, Descricao, Valor, Metodo) " & _
            "(SELECT " & DestinationLineId & " AS Codigo, Descricao, Valor, Metodo FROM Agravamentos_Linha WHERE Codigo = " & SourceLineId.ToString & ")"

        Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Works at document level, not line level: it copies the DOCUMENTO_B rows whose Codigo is the
    ''' source document id so that they belong to the destination document id.
    ''' </summary>
    Private Function ExportaDocumentoB(ByVal SourceId As Long, ByVal DestinationId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        Dim sql As String = _
            "INSERT INTO DOCUMENTO_B(Codigo, Descricao, Quantidade, Largura, Altura, Instalacao) " & _
            "SELECT " & DestinationId & ", Descricao, Quantidade, Largura, Altura, Instalacao FROM DOCUMENTO_B WHERE Codigo = " & SourceId

        Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Copies the DxfDraw row whose Id equals the source line id, giving the copy the destination
    ''' line id. A drawing is thus found by the id of the line it belongs to.
    ''' </summary>
    Private Function ExportaDxfDraw(ByVal SourceLineId As Long, ByVal DestinationLineId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False
        Dim script As String = String.Empty

        script &= "INSERT INTO DxfDraw" & vbCrLf
        script &= "    (" & vbCrLf
        script &= "        [Id]" & vbCrLf
        script &= "        ,[MoveToOrigin]" & vbCrLf
        script &= "        ,[MarginX1]" & vbCrLf
        script &= "        ,[MarginY1]" & vbCrLf
        script &= "        ,[MarginX2]" & vbCrLf
        script &= "        ,[MarginY2]" & vbCrLf
        script &= "        ,[Name]" & vbCrLf
        script &= "        ,[Filename]" & vbCrLf
        script &= "        ,[FilePath]" & vbCrLf
        script &= "        ,[X1]" & vbCrLf
        script &= "        ,[Y1]" & vbCrLf
        script &= "        ,[X2]" & vbCrLf
        script &= "        ,[Y2]" & vbCrLf
        script &= "        ,[Width]" & vbCrLf
        script &= "        ,[Height]" & vbCrLf
        script &= "        ,[ShapesCount]" & vbCrLf
        script &= "        ,[ShapeLinesCount]" & vbCrLf
        script &= "        ,[ShapePolylinesCount]" & vbCrLf
        script &= "        ,[ShapePolylinesLinesCount]" & vbCrLf
        script &= "        ,[ShapeCirclesCount]" & vbCrLf
        script &= "        ,[ShapeArcsCount]" & vbCrLf
        script &= "        ,[FileData]" & vbCrLf
        script &= "        ,[IsActive]" & vbCrLf
        script &= "        ,[IsDeleted]" & vbCrLf
        script &= "        ,[CreatedAt]" & vbCrLf
        script &= "        ,[CreatedBy]" & vbCrLf
        script &= "        ,[UpdatedAt]" & vbCrLf
        script &= "        ,[UpdatedBy]" & vbCrLf
        script &= "        ,[DeletedAt]" & vbCrLf
        script &= "        ,[DeletedBy]" & vbCrLf
        script &= "    )" & vbCrLf
        script &= "    (" & vbCrLf
        script &= "        SELECT" & vbCrLf
        ' The literal destination id replaces the source [Id] as the first selected column, in the
        ' same position as [Id] in the column list.
        script &= "            " & DestinationLineId.ToString & vbCrLf
        script &= "            ,[MoveToOrigin]" & vbCrLf
        script &= "            ,[MarginX1]" & vbCrLf
        script &= "            ,[MarginY1]" & vbCrLf
        script &= "            ,[MarginX2]" & vbCrLf
        script &= "            ,[MarginY2]" & vbCrLf
        script &= "            ,[Name]" & vbCrLf
        script &= "            ,[Filename]" & vbCrLf
        script &= "            ,[FilePath]" & vbCrLf
        script &= "            ,[X1]" & vbCrLf
        script &= "            ,[Y1]" & vbCrLf
        script &= "            ,[X2]" & vbCrLf
        script &= "            ,[Y2]" & vbCrLf
        script &= "            ,[Width]" & vbCrLf
        script &= "            ,[Height]" & vbCrLf
        script &= "            ,[ShapesCount]" & vbCrLf
        script &= "            ,[ShapeLinesCount]" & vbCrLf
        script &= "            ,[ShapePolylinesCount]" & vbCrLf
        script &= "            ,[ShapePolylinesLinesCount]" & vbCrLf
        script &= "            ,[ShapeCirclesCount]" & vbCrLf
        script &= "            ,[ShapeArcsCount]" & vbCrLf
        script &= "            ,[FileData]" & vbCrLf
        script &= "            ,[IsActive]" & vbCrLf
        script &= "            ,[IsDeleted]" & vbCrLf
        ' Audit columns are not copied. CreatedAt becomes the server time, CreatedBy the current
        ' user, and the Updated and Deleted pairs start as NULL, while IsActive and IsDeleted keep
        ' the source values.
        script &= "            ,GetDate()" & vbCrLf
        script &= "            ,@CreatedBy" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "        FROM DxfDraw" & vbCrLf
        script &= "        WHERE [Id] = " & SourceLineId.ToString & vbCrLf
        script &= "    )"

        ' The user name comes from the text of Principal.lblUser and is sent as a parameter rather
        ' than spliced into the script.
        AddParameter(parameters, "@CreatedBy", Principal.lblUser.Text)

        Dim result As Object = _modelContext.ExecuteNonQuery(script, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Copies every DxfDrawDetail row of the source drawing to the destination drawing. Each Id is
    ''' shifted by the same offset, so the copied rows keep their links to each other.
    ''' </summary>
    Private Function ExportaDxfDrawDetail(ByVal SourceLineId As Long, ByVal DestinationLineId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False
        Dim script As String = String.Empty

        script &= "INSERT INTO DxfDrawDetail" & vbCrLf
        script &= "    (" & vbCrLf
        script &= "        [Id]" & vbCrLf
        script &= "        ,[DxfDrawId]" & vbCrLf
        script &= "        ,[DxfDrawDetailPolylineId]" & vbCrLf
        script &= "        ,[Type]" & vbCrLf
        script &= "        ,[InternalId]" & vbCrLf
        script &= "        ,[PolylineLinesCount]" & vbCrLf
        script &= "        ,[X1]" & vbCrLf
        script &= "        ,[Y1]" & vbCrLf
        script &= "        ,[X2]" & vbCrLf
        script &= "        ,[Y2]" & vbCrLf
        script &= "        ,[X]" & vbCrLf
        script &= "        ,[Y]" & vbCrLf
        script &= "        ,[Radius]" & vbCrLf
        script &= "        ,[StartAngle]" & vbCrLf
        script &= "        ,[StopAngle]" & vbCrLf
        script &= "        ,[IsActive]" & vbCrLf
        script &= "        ,[IsDeleted]" & vbCrLf
        script &= "        ,[CreatedAt]" & vbCrLf
        script &= "        ,[CreatedBy]" & vbCrLf
        script &= "        ,[UpdatedAt]" & vbCrLf
        script &= "        ,[UpdatedBy]" & vbCrLf
        script &= "        ,[DeletedAt]" & vbCrLf
        script &= "        ,[DeletedBy]" & vbCrLf
        script &= "    )" & vbCrLf
        script &= "    (" & vbCrLf
        script &= "        SELECT" & vbCrLf
        ' New Id = old Id - source + destination. With source 100, destination 250 and a detail Id
        ' of 100123, the copy gets 100273.
        script &= "            ([Id] - " & SourceLineId.ToString & " + " & DestinationLineId.ToString & ")" & vbCrLf
        script &= "            ," & DestinationLineId.ToString & vbCrLf
        ' A polyline reference is shifted by the same offset, so a copied line segment points at
        ' the copied polyline and not at the original. A NULL reference stays NULL.
        script &= "            ,CASE WHEN [DxfDrawDetailPolylineId] IS NULL THEN NULL ELSE ([DxfDrawDetailPolylineId] - " & SourceLineId.ToString & " + " & DestinationLineId.ToString & ") End As NewDxfDrawDetailPolylineId " & vbCrLf
        script &= "            ,[Type]" & vbCrLf
        script &= "            ,[InternalId]" & vbCrLf
        script &= "            ,[PolylineLinesCount]" & vbCrLf
        script &= "            ,[X1]" & vbCrLf
        script &= "            ,[Y1]" & vbCrLf
        script &= "            ,[X2]" & vbCrLf
        script &= "            ,[Y2]" & vbCrLf
        script &= "            ,[X]" & vbCrLf
        script &= "            ,[Y]" & vbCrLf
        script &= "            ,[Radius]" & vbCrLf
        script &= "            ,[StartAngle]" & vbCrLf
        script &= "            ,[StopAngle]" & vbCrLf
        script &= "            ,[IsActive]" & vbCrLf
        script &= "            ,[IsDeleted]" & vbCrLf
        script &= "            ,GetDate()" & vbCrLf
        script &= "            ,@CreatedBy" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "            ,NULL" & vbCrLf
        script &= "        FROM DxfDrawDetail" & vbCrLf
        ' Rows are selected by their parent drawing id. DxfDrawId is set to the destination id
        ' above.
        script &= "        WHERE [DxfDrawId] = " & SourceLineId.ToString & vbCrLf
        script &= ")"

        AddParameter(parameters, "@CreatedBy", Principal.lblUser.Text)

        Dim result As Object = _modelContext.ExecuteNonQuery(script, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Saves _contadorDocumento as the new CONTADOR of the destination document type.
    ''' </summary>
    Private Function Actualiza_Contador_Documento() As Boolean
        Select Case Me._tpDocDestino
            ' For these destination type codes, no counter is written and the method reports
            ' success straight away.
            Case 1, 7, 8, 9, 10, 11, 12, 13, 15, 19, 45
                Return True
            Case Else
                Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
                Dim success As Boolean = False

                Dim sql As String = _
                    "UPDATE TIPOS_DOCUMENTOS SET CONTADOR = @Contador WHERE CODIGO = '" & Me._tpDocDestino & "'"

                ' The counter goes through AddParameter, so it is bound as text.
                AddParameter(parameters, "@Contador", Me._contadorDocumento)

                Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

                If Not success Then
                    _modelContext.LogException(_modelContext.LastException)

                    Return False
                End If

                Return True
        End Select
    End Function

    ''' <summary>
    ''' Writes CodDocumentoDest into the destination-type reference column of each listed
    ''' DOCUMENTO_LN line. Linhas is a comma-separated list of Codigo_Auto values.
    ''' </summary>
    Private Function Actualiza_CodDestino(ByVal CodDocumentoDest As String, ByVal Linhas As String) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        ' The column name depends on the destination document type. If GetFieldNameByDocumentType
        ' returns an empty string, nothing is updated and the method returns False.
        Dim FieldName As String = GetFieldNameByDocumentType(Me._tpDocDestino, "Cod")
        If FieldName = String.Empty Then
            Return False
        End If

        Dim lineIds As New List(Of String)
        ' Every item must parse as a Long, or the method returns False before touching the
        ' database. An empty Linhas yields one empty item and so also returns False. Parsing and
        ' re-formatting turns "12, 15" into "12,15" for the IN list.
        For Each item As String In Linhas.Split(","c)
            Dim lineId As Long
            If Not Long.TryParse(item.Trim(), lineId) Then
                Return False
            End If
            lineIds.Add(lineId.ToString())
        Next

        Dim sql As String = _
           "UPDATE DOCUMENTO_LN SET " & FieldName & " = @CodDestino WHERE Codigo_Auto IN (" & String.Join(",", lineIds.ToArray()) & ")"

        AddParameter(parameters, "@CodDestino", CodDocumentoDest)

        Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Links two documents in DOCUMENTO_CB both ways. CodDocumentos is appended to the origin-type
    ''' column of document CodDoc, and CodDoc is appended to the destination-type column of the
    ''' origin document. A leading ', ' is then trimmed from each column.
    ''' </summary>
    Private Function Actualiza_CodOrigem_Agrupado(ByVal CodDocumentos As String, ByVal CodDoc As String) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        ' Both column names must resolve before any statement runs. If either is empty, the method
        ' returns False with no changes made.
        Dim FieldName As String = GetFieldNameByDocumentType(Me._tpDocOrigem, "Cod")
        If FieldName = String.Empty Then
            Return False
        End If

        Dim FieldNameDestino As String = GetFieldNameByDocumentType(Me._tpDocDestino, "Cod")
        If FieldNameDestino = String.Empty Then
            Return False
        End If

        Dim sql As String = String.Empty

        ' ISNULL turns an empty column into '' before the append, and LEFT caps the result at 100
        ' characters. With an empty column and CodDocumentos ", ORC001", the column becomes ",
        ' ORC001" until the last step trims it.
        sql = _
           "UPDATE DOCUMENTO_CB SET " & FieldName & " = LEFT(ISNULL(" & FieldName & ",'') + @CodDocumentos, 100) WHERE Codigo = @CodDoc"

        AddParameter(parameters, "@CodDocumentos", CodDocumentos)
        AddParameter(parameters, "@CodDoc", CodDoc)

        Dim result As Object = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        ' The origin document gets ', ' + CodDoc appended, so an empty column becomes ", FT5" and
        ' is trimmed later.
        sql = _
           "UPDATE DOCUMENTO_CB SET " & FieldNameDestino & " = LEFT(ISNULL(" & FieldNameDestino & ",'') + ', ' + @CodDoc, 100) WHERE Codigo = @CodOrigem"

        ' The dictionary is reset before each statement so that only that statement's own
        ' parameters are sent.
        parameters = Nothing
        AddParameter(parameters, "@CodDoc", CodDoc)
        ' The origin document code is CodDocumentos with every ", " removed, so ", ORC001" gives
        ' "ORC001". This matches only when CodDocumentos names a single document.
        AddParameter(parameters, "@CodOrigem", CodDocumentos.Replace(", ", ""))

        result = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        ' In T-SQL, SUBSTRING starting at 0 with length 3 returns the first two characters. The
        ' test therefore checks for a leading ', ', and SUBSTRING from position 3 drops it,
        ' turning ", FT5" into "FT5".
        sql = _
           "IF SUBSTRing((SELECT " & FieldNameDestino & " FROM DOCUMENTO_CB WHERE CODIGO = @CodOrigem),0,3) = ', ' " & _
           "UPDATE  DOCUMENTO_CB SET " & FieldNameDestino & " = LEFT(SUBSTRing(" & FieldNameDestino & ",3,LEN(" & FieldNameDestino & ")), 100) " & _
           "WHERE CODIGO = @CodOrigem"

        parameters = Nothing
        AddParameter(parameters, "@CodOrigem", CodDocumentos.Replace(", ", ""))

        result = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        ' Same trim, applied to the origin-type column of document CodDoc after the first append.
        sql = _
           "IF SUBSTRing((SELECT " & FieldName & " FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc),0,3) = ', ' " & _
           "UPDATE  DOCUMENTO_CB SET " & FieldName & " = LEFT(SUBSTRing(" & FieldName & ",3,LEN(" & FieldName & ")), 100) " & _
           "WHERE CODIGO = @CodDoc"

        parameters = Nothing
        AddParameter(parameters, "@CodDoc", CodDoc)

        result = _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Maps a DOCUMENTO_CB Codigo to its Codigo_Auto. Returns -1 if the query fails and 0 if there
    ''' is no such document.
    ''' </summary>
    Private Function GetDocumentoCbId(ByVal Codigo As String) As Long
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False
        Dim result As Object = Nothing

        Dim sql As String = _
            "SELECT Codigo_Auto FROM DOCUMENTO_CB where Codigo = @Codigo"

        AddParameter(parameters, "@Codigo", Codigo)

        result = _modelContext.ExecuteScalar(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return -1
        ElseIf IsNothing(result) Then
            Return 0
        End If

        Return CLng(result)
    End Function

    ''' <summary>
    ''' Counts the lines of document code that are not flagged 1 in any of the checked Export_
    ''' columns. A line flagged 1 in even one checked column is left out. excludeType removes type
    ''' codes from the check by exact, case-sensitive match.
    ''' </summary>
    Private Function GetDocumentUnexportedLinesCount(ByVal code As String, Optional ByVal excludeType() As String = Nothing) As Integer
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        Dim result As Object = Nothing

        Dim sql As String = String.Empty

        Dim tipos As New List(Of String)

        Dim where As String = String.Empty

        ' When no exclusions are given, a one-element array holding Nothing is used, so every
        ' Contains test below fails and all 22 type codes are checked.
        If IsNothing(excludeType) Then
            ReDim excludeType(0)
        End If

        ' Each type code maps to a column named Export_ plus the code, for example Export_FT_FC.
        If Not excludeType.Contains("GRM") Then
            tipos.Add("GRM")
        End If

        If Not excludeType.Contains("GT") Then
            tipos.Add("GT")
        End If

        If Not excludeType.Contains("GTO") Then
            tipos.Add("GTO")
        End If

        If Not excludeType.Contains("OP") Then
            tipos.Add("OP")
        End If

        If Not excludeType.Contains("OPNC") Then
            tipos.Add("OPNC")
        End If

        If Not excludeType.Contains("OPM") Then
            tipos.Add("OPM")
        End If

        If Not excludeType.Contains("FT") Then
            tipos.Add("FT")
        End If

        If Not excludeType.Contains("ORC") Then
            tipos.Add("ORC")
        End If

        If Not excludeType.Contains("OPMT") Then
            tipos.Add("OPMT")
        End If

        If Not excludeType.Contains("NTD") Then
            tipos.Add("NTD")
        End If

        If Not excludeType.Contains("NTC") Then
            tipos.Add("NTC")
        End If

        If Not excludeType.Contains("VND") Then
            tipos.Add("VND")
        End If

        If Not excludeType.Contains("DEV") Then
            tipos.Add("DEV")
        End If

        If Not excludeType.Contains("ENC") Then
            tipos.Add("ENC")
        End If

        If Not excludeType.Contains("EMP") Then
            tipos.Add("EMP")
        End If

        If Not excludeType.Contains("NC") Then
            tipos.Add("NC")
        End If

        If Not excludeType.Contains("FT_FC") Then
            tipos.Add("FT_FC")
        End If

        If Not excludeType.Contains("GRM_FC") Then
            tipos.Add("GRM_FC")
        End If

        If Not excludeType.Contains("GT_FC") Then
            tipos.Add("GT_FC")
        End If

        If Not excludeType.Contains("GTO_FC") Then
            tipos.Add("GTO_FC")
        End If

        If Not excludeType.Contains("VND_FC") Then
            tipos.Add("VND_FC")
        End If

        If Not excludeType.Contains("FR") Then
            tipos.Add("FR")
        End If

        ' Joins the conditions with " AND " between terms but not after the last one. Excluding
        ' only "FT" leaves 21 conditions.
        Dim iter As Integer = 0
        For Each tipo As String In tipos
            where &= ("dln.Export_" & tipo & " <> 1")

            iter += 1
            If iter < tipos.Count Then
                where &= " AND "
            End If
        Next

        ' Because the WHERE clause filters on dcb.codigo, lines with no matching header are
        ' dropped, so the outer join behaves like an inner join. A NULL Export_ value makes "<> 1"
        ' unknown, so such lines are not counted.
        sql = _
            "SELECT COUNT(*) FROM documento_ln dln LEFT OUTER JOIN documento_cb dcb ON dln.codigo = dcb.codigo_auto WHERE dcb.codigo = @Codigo AND " & where

        AddParameter(parameters, "@Codigo", code)

        result = _modelContext.ExecuteScalar(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            ' Unlike the id lookups, both a failed query and an empty result return -1 here.
            Return -1
        ElseIf IsNothing(result) Then
            Return -1
        End If

        Return CInt(result)
    End Function

    ''' <summary>
    ''' Returns the Cod_Cliente of the document with the given code, or Nothing if the query fails
    ''' or the document is not found.
    ''' </summary>
    Private Function VerificaCodigoEntidade(ByVal CodDocumento As String) As String
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False
        Dim result As Object = Nothing

        Dim sql As String = _
            "SELECT Cod_Cliente FROM DOCUMENTO_CB WHERE CODIGO = @CodDocumento"

        AddParameter(parameters, "@CodDocumento", CodDocumento)

        result = _modelContext.ExecuteScalar(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return Nothing
        ElseIf IsNothing(result) Then
            Return Nothing
        End If

        Return CStr(result)
    End Function

    ''' <summary>
    ''' Reads the Move_Stock flag of the product that matches the code and both measures. The
    ''' measures are bound as text.
    ''' </summary>
    Private Function GetMoveStock(ByVal Codprod As String, ByVal MedX As String, ByVal MedY As String) As Boolean?
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False
        Dim result As Object = Nothing

        Dim sql As String = _
            "SELECT Move_Stock FROM PRODUTOS WHERE Codigo = @Codigo AND MED_X = @MedX AND MED_Y = @MedY"

        AddParameter(parameters, "@Codigo", Codprod)
        AddParameter(parameters, "@MedX", MedX)
        AddParameter(parameters, "@MedY", MedY)

        result = _modelContext.ExecuteScalar(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return Nothing
        End If

        ' A missing product is not checked for separately. CBool(Nothing) is False in Visual
        ' Basic, so no matching row gives False, and only a failed query gives Nothing.
        Return CBool(result)
    End Function

    ''' <summary>
    ''' Reads the ExportCurso setting from Configuracoes. Returns Nothing if the query fails or the
    ''' table has no rows.
    ''' </summary>
    Private Function VerificaExportacaoCurso() As Boolean?
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False

        Dim result As Object = Nothing

        ' TOP 1 without ORDER BY takes whichever row the server returns first.
        Dim sql As String = _
            "SELECT TOP 1 ExportCurso FROM Configuracoes"

        result = _modelContext.ExecuteScalar(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return Nothing
        ElseIf IsNothing(result) Then
            Return Nothing
        End If

        Return CBool(result)
    End Function

    ''' <summary>
    ''' Reverse of GetDocumentoCbId: maps a Codigo_Auto to the document code, or Nothing if it fails
    ''' or is not found.
    ''' </summary>
    Private Function GetDocumentoCbCodeFromId(ByVal id As Long) As String
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim success As Boolean = False
        Dim result As Object = Nothing

        Dim sql As String = "SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = '" & id & "'"

        result = _modelContext.ExecuteScalar(sql, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)

            Return Nothing
        ElseIf IsNothing(result) Then
            Return Nothing
        End If

        Return CStr(result)
    End Function

    ''' <summary>
    ''' Adds a VarChar parameter to the caller's dictionary. Because the dictionary is passed ByRef,
    ''' the caller's Nothing is replaced by the new dictionary on the first call, so callers can
    ''' start from Nothing.
    ''' </summary>
    Private Shared Sub AddParameter(ByRef parameters As Dictionary(Of SqlParameter, Object), ByVal name As String, ByVal value As String)
        If parameters Is Nothing Then
            parameters = New Dictionary(Of SqlParameter, Object)
        End If

        ' A Nothing value is sent as an empty string. The size is the text length with a minimum
        ' of 1, so "ORC001" gets VarChar(6) and "" gets VarChar(1).
        Dim text As String = If(value, String.Empty)
        ' ModelContext prepares its commands, and Prepare needs a non-zero size on a text parameter.
        parameters.Add(New SqlParameter(name, SqlDbType.VarChar, Math.Max(text.Length, 1)), text)
    End Sub

#End Region

End Class
