' Database helpers for the document export tree form. They read a change checksum for a document
' line and the quantity already exported from it, with filters that depend on the source and
' destination document types. They also guard an export with a global "export in progress" flag in
' Configuracoes, which is set and cleared inside one database transaction held by _modelContext.
' Set_Exportacao_Curso_True opens that transaction and must be followed by
' Set_Exportacao_Curso_False, which commits or rolls back. The form title and the type-specific
' field names also come from numeric document type codes.
Imports DevComponents.Editors
Imports Brirobex.Tools
Imports Brirobex.Report
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Model declarations"

#End Region ' Model declarations

#Region "DB Helper Functions"

    ''' <summary>
    ''' Returns the line's checksum and its header's checksum joined by '@', for example "123@456",
    ''' as text. Any failure gives the fixed string in errValue. Callers can tell it apart from a
    ''' real value because a real value always contains '@'.
    ''' </summary>
    Private Function GetLineExportChecksum(ByVal documentLineID As Long) As String

        Dim errValue As String = "GetLineExportChecksum_ERROR"

        ' Ids of zero or below are never looked up; they go straight to the error string.
        If documentLineID <= 0 Then

            Return errValue

        End If

        Dim resultScalar As Object = String.Empty
        Dim cmdStr As String = String.Empty
        Dim queryParams As Dictionary(Of SqlClient.SqlParameter, Object) = New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim result As Boolean = False

        ' Query SQL
        cmdStr += "SELECT" + Environment.NewLine
        cmdStr += "    (" + Environment.NewLine
        ' BINARY_CHECKSUM over the listed columns usually changes when any of them changes.
        ' Comparing two results therefore shows whether these line or header fields were edited in
        ' between, though different values can still collide.
        cmdStr += "        CAST(BINARY_CHECKSUM(dln.Codigo_Auto, dln.Codigo, dln.Cod_Prod, dln.Descricao, dln.TpProd, dln.Linha, dln.Quantidade, dln.Largura, dln.Altura, dln.Bloqueia_Exportacoes) AS VARCHAR)" + Environment.NewLine
        cmdStr += "        + '@'" + Environment.NewLine
        cmdStr += "        + CAST(BINARY_CHECKSUM(dcb.Codigo_Auto, dcb.Codigo, dcb.Nome_Cliente, dcb.DataEmissao, dcb.Bloqueia_Exportacoes) AS VARCHAR)" + Environment.NewLine
        cmdStr += "    ) AS Checksum" + Environment.NewLine

        cmdStr += "FROM Documento_Ln dln" + Environment.NewLine
        ' The header is found through the line's Codigo, matched against the header key
        ' Codigo_Auto. The left join still returns the line when no header matches.
        cmdStr += "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" + Environment.NewLine

        cmdStr += "WHERE" + Environment.NewLine
        cmdStr += "    dln.Codigo_Auto = @DocumentLineID"

        queryParams.Add(New SqlClient.SqlParameter("@DocumentLineID",
                                                   SqlDbType.BigInt), documentLineID)

        ' Query SQL
        resultScalar = _modelContext.ExecuteScalar(cmdStr, queryParams, result)

        ' ExecuteScalar reports success through the ByRef result flag, not by throwing. The cause
        ' is read back from LastException and logged.
        If Not result Then

            _modelContext.LogException(_modelContext.LastException)

            Return errValue

        End If

        ' No matching line, or a blank value, is reported with the same error string as a query
        ' failure.
        If IsNothing(resultScalar) Then

            Return errValue

        End If

        If resultScalar.ToString.Trim.Length = 0 Then

            Return errValue

        End If

        Return CStr(resultScalar).Trim

    End Function

    ''' <summary>
    ''' Sums the destination-line quantities of active, non-deleted, issued export links whose
    ''' source and destination are not in status 'A'. The document-type codes decide which links
    ''' count. Returns 0 when nothing matches, -1 on any error, otherwise the sum.
    ''' </summary>
    Private Function GetLineExportExportedQuantity(ByVal documentLineID As Long, _
                                                   ByVal sourceDocType As Integer, _
                                                   ByVal destinationDocType As Integer) As Decimal

        If documentLineID <= 0 Then

            Return -1

        End If

        Dim resultScalar As Object = CDec(0)
        Dim cmdStr As String = String.Empty
        Dim queryParams As Dictionary(Of SqlClient.SqlParameter, Object) = New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim result As Boolean = False

        ' Query SQL
        cmdStr += "SELECT" + Environment.NewLine
        ' SUM over zero rows is NULL, so ISNULL turns "nothing exported yet" into -1. The end of
        ' the method maps that -1 back to 0.
        cmdStr += "    ISNULL(SUM(ddln.Quantidade), -1) AS Quantity" + Environment.NewLine

        cmdStr += "FROM DocumentExport de" + Environment.NewLine

        cmdStr += "LEFT OUTER JOIN Documento_Cb sdcb ON de.SId = sdcb.Codigo_Auto" + Environment.NewLine
        cmdStr += "LEFT OUTER JOIN Documento_Cb ddcb ON de.DId = ddcb.Codigo_Auto" + Environment.NewLine
        cmdStr += "LEFT OUTER JOIN Documento_Ln sdln ON de.SLineId = sdln.Codigo_Auto" + Environment.NewLine
        cmdStr += "LEFT OUTER JOIN Documento_Ln ddln ON de.DLineId = ddln.Codigo_Auto" + Environment.NewLine

        cmdStr += "WHERE" + Environment.NewLine
        cmdStr += "    de.IsActive = 1" + Environment.NewLine
        cmdStr += "    AND de.IsDeleted = 0" + Environment.NewLine
        cmdStr += "    AND de.ParentID IS NOT NULL" + Environment.NewLine
        cmdStr += "    AND de.SIssued = 1" + Environment.NewLine
        cmdStr += "    AND de.SStatus <> 'A'" + Environment.NewLine
        cmdStr += "    AND de.DStatus <> 'A'" + Environment.NewLine

        ' ### FILTER: Type of export
        If {14, 24}.Contains(sourceDocType) Then
            ' ### CASE: Order/Quick Invoice -> ... -> ...

            If {17}.Contains(destinationDocType) Then
                ' ### CASE: ... -> Deposit

                cmdStr += "    AND de.DTypeID = @DTypeID" + Environment.NewLine
                ' Order/quick invoice into type 17: only links whose destination type equals the
                ' requested type count.
                queryParams.Add(New SqlClient.SqlParameter("@DTypeID",
                                                           SqlDbType.Int), destinationDocType)

            ElseIf {18, 20}.Contains(destinationDocType) Then
                ' ### CASE: ... -> Credit Note/Return Note

                cmdStr += "    AND (de.DTypeID = @DTypeID1 OR de.DTypeID = @DTypeID2)" + Environment.NewLine
                ' Into 18 or 20, links to either of these two enum types count, whichever of 18 or
                ' 20 was passed. Any other destination type adds no type filter here.
                queryParams.Add(New SqlClient.SqlParameter("@DTypeID1",
                                                           SqlDbType.Int), Model.DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor)
                queryParams.Add(New SqlClient.SqlParameter("@DTypeID2",
                                                           SqlDbType.Int), Model.DocumentoCbTable.TipoDocumento.GuiaDevolucaoFornecedor)

            End If

            ' Every case except OP -> OP NC is filtered on the source line. The method's closing
            ' line adds the same condition again, and because conditions are ANDed the result does
            ' not change.
            cmdStr += "    AND de.SLineId = @Id"
            ' ### END CASE: Order/Quick Invoice -> ... -> ...

        ElseIf {3, 4, 6}.Contains(sourceDocType) Then
            ' ### CASE: OP -> ... -> ...

            If {5}.Contains(destinationDocType) Then
                ' ## CASE: ... -> OP NC

                cmdStr += "    AND de.DTypeID = @DTypeID" + Environment.NewLine

                ' ## Only the lines exported from deliveries into OP NCs.
                ' ## To be used for the possibility of delivery -> OP NC mass export.
                cmdStr += "    AND de.SLineId IN" + Environment.NewLine
                ' OP -> OP NC: the outer query counts links whose source line is a delivery line
                ' that was itself exported from this OP line. The subquery's de alias refers to
                ' its own DocumentExport rows, and @Id is used only inside it.
                cmdStr += "        (" + Environment.NewLine
                cmdStr += "            SELECT" + Environment.NewLine
                cmdStr += "                de.DLineId" + Environment.NewLine

                cmdStr += "            FROM DocumentExport de" + Environment.NewLine

                cmdStr += "            LEFT OUTER JOIN Documento_Cb sdcb ON de.SId = sdcb.Codigo_Auto" + Environment.NewLine
                cmdStr += "            LEFT OUTER JOIN Documento_Cb ddcb ON de.DId = ddcb.Codigo_Auto" + Environment.NewLine
                cmdStr += "            LEFT OUTER JOIN Documento_Ln sdln ON de.SLineId = sdln.Codigo_Auto" + Environment.NewLine
                cmdStr += "            LEFT OUTER JOIN Documento_Ln ddln ON de.DLineId = ddln.Codigo_Auto" + Environment.NewLine

                cmdStr += "            WHERE" + Environment.NewLine
                cmdStr += "                de.IsActive = 1" + Environment.NewLine
                cmdStr += "                AND de.IsDeleted = 0" + Environment.NewLine
                cmdStr += "                AND de.ParentID IS NOT NULL" + Environment.NewLine
                cmdStr += "                AND de.SIssued = 1" + Environment.NewLine
                cmdStr += "                AND de.SStatus <> 'A'" + Environment.NewLine
                cmdStr += "                AND de.DStatus <> 'A'" + Environment.NewLine
                ' Only links whose destination is one of these document types feed the subquery.
                cmdStr += "                AND de.DTypeID IN (7, 8, 9, 1, 13, 45)" + Environment.NewLine
                cmdStr += "                AND de.SLineId = @Id" + Environment.NewLine

                cmdStr += "        )" + Environment.NewLine

                ' @DTypeID here is the requested destination type, which for this branch is 5.
                queryParams.Add(New SqlClient.SqlParameter("@DTypeID",
                                                           SqlDbType.Int), destinationDocType)

            Else
                ' Any other destination from an OP source: the plain per-line filter.
                cmdStr += "    AND de.SLineId = @Id"

            End If
            ' ### END CASE: OP -> ... -> ...

        ElseIf {9, 8, 7}.Contains(sourceDocType) Then
            ' ### CASE: Delivery -> ... -> ...

            If {5}.Contains(destinationDocType) Then
                ' ## CASE: ... -> OP NC

                cmdStr += "    AND de.DTypeID = @DTypeID" + Environment.NewLine
                ' Delivery -> OP NC adds only the type filter here; the source-line filter comes
                ' from the shared line after the branches.
                queryParams.Add(New SqlClient.SqlParameter("@DTypeID",
                                                           SqlDbType.Int), destinationDocType)

            Else
                cmdStr += "    AND de.SLineId = @Id"

            End If
            ' ### END CASE: Delivery -> ... -> ...

        ElseIf {1, 13, 45}.Contains(sourceDocType) Then
            ' ### CASE: Receipt/Quotation -> ... -> ...

            If {10, 11, 5}.Contains(destinationDocType) Then
                ' ## CASE: ... -> Order/Budget

                cmdStr += "    AND de.DTypeID = @DTypeID" + Environment.NewLine
                ' Receipt/quotation sources into 10, 11 or 5: links are filtered by destination
                ' type and then, through the shared line, by source line.
                queryParams.Add(New SqlClient.SqlParameter("@DTypeID",
                                                           SqlDbType.Int), destinationDocType)

            Else
                cmdStr += "    AND de.SLineId = @Id"

            End If
            ' ### END CASE: Receipt/Quotation -> ... -> ...

        Else

            ' Source types not listed above get no type filter, only the source-line filter.
            cmdStr += "    AND de.SLineId = @Id"

        End If

        ' Guarantees the source-line filter for every combination except OP (3, 4, 6) -> OP NC
        ' (5), where the line id is matched inside the subquery instead.
        If Not ({3, 4, 6}.Contains(sourceDocType) AndAlso {5}.Contains(destinationDocType)) Then cmdStr += "    AND de.SLineId = @Id"
        ' @Id is added in every case, because each path references it once or more.
        queryParams.Add(New SqlClient.SqlParameter("@Id",
                                                   SqlDbType.BigInt), documentLineID)

        ' Query SQL
        resultScalar = _modelContext.ExecuteScalar(cmdStr, queryParams, result)

        ' A failed query is logged and reported as -1, the same value as any other error.
        If Not result Then

            _modelContext.LogException(_modelContext.LastException)

            Return -1

        End If

        If IsNothing(resultScalar) Then

            Return -1

        End If

        ' Non-numeric results cannot be compared below and count as errors.
        If Not IsNumeric(resultScalar) Then

            Return -1

        End If

        ' Example: no matching links, so SUM is NULL, becomes -1, and the method returns 0. Links
        ' with quantities 2.5 and 3 return 5.5. A genuine total of exactly -1 would also return 0.
        If resultScalar = -1 Then

            Return 0

        ElseIf resultScalar < 0 Then

            ' Any other negative total is treated as invalid and returns -1, the error value.
            Return -1

        Else

            Return resultScalar

        End If

    End Function

    ''' <summary>
    ''' Starts the export lock. It requires that no transaction is open, begins one, checks the
    ''' in-progress state, and sets ExportCurso = 1 inside that transaction. On True the transaction
    ''' is left open for Set_Exportacao_Curso_False to close. On every False path it has already
    ''' shown a message and rolled back, where a transaction was begun.
    ''' </summary>
    Private Function Set_Exportacao_Curso_True() As Boolean

        ' A transaction that is already open would be mixed into the lock's commit or rollback, so
        ' the method refuses instead.
        If _modelContext.IsInTransaction Then

            BrirobexComponents.MessageBox.Show("Erro: Já Existe uma Transação em curso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        End If

        SafeTransactionBegin()

        ' VerificaExportacaoCurso returns Nothing on failure and True when another export is
        ' running. Both cases roll back and abort.
        Dim exportationCourse As Boolean? = Me.VerificaExportacaoCurso()

        If IsNothing(exportationCourse) Then

            SafeTransactionRollback()

            BrirobexComponents.MessageBox.Show("Erro ao verificar exportação em curso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        End If

        If exportationCourse Then

            SafeTransactionRollback()

            BrirobexComponents.MessageBox.Show("De momento não é possivel exportar o documento. Por favor tente de novo dentro de alguns segundos.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return False

        End If

        ' Variables
        Dim queryParams As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing
        Dim result As Boolean = False
        Dim resultExecuteNonQuery As Object = Nothing

        ' SQL Query
        Dim sqlCode As String = "UPDATE Configuracoes SET ExportCurso = 1"

        ' queryParams is Nothing because the statement has no parameters.
        resultExecuteNonQuery = _modelContext.ExecuteNonQuery(sqlCode, queryParams, result)

        If Not result Then

            SafeTransactionRollback()

            _modelContext.LogException(_modelContext.LastException)

            BrirobexComponents.MessageBox.Show("Erro ao marcar exportação em curso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False

        End If

        ' The update has no WHERE clause and must affect exactly one row, so Configuracoes is
        ' expected to hold a single row. Any other count rolls back.
        If resultExecuteNonQuery <> 1 Then

            SafeTransactionRollback()

            BrirobexComponents.MessageBox.Show("Erro ao marcar exportação em curso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False

        End If

        ' The transaction stays open here. Export work done before Set_Exportacao_Curso_False runs
        ' belongs to the same transaction.
        Return True

    End Function

    ''' <summary>
    ''' Ends the lock opened by Set_Exportacao_Curso_True. With success False it rolls back
    ''' everything, including the ExportCurso = 1 update and any export work, and returns False.
    ''' Otherwise it resets the flag and commits.
    ''' </summary>
    Private Function Set_Exportacao_Curso_False(ByVal success As Boolean) As Boolean

        If Not _modelContext.IsInTransaction Then

            BrirobexComponents.MessageBox.Show("Erro: Não Existem Transações em curso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        End If

        ' The rollback also undoes the flag set when the lock started, so no separate reset is
        ' needed on this path.
        If Not success Then

            SafeTransactionRollback()

            Return False

        End If

        ' Variables
        Dim queryParams As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing
        Dim result As Boolean = False
        Dim resultExecuteNonQuery As Object = Nothing

        ' SQL Query
        Dim sqlCode As String = "UPDATE CONFIGURACOES SET EXPORTCURSO = '0'"

        ' The flag is reset before the commit, so the committed state after a successful export
        ' has ExportCurso back to 0.
        resultExecuteNonQuery = _modelContext.ExecuteNonQuery(sqlCode, queryParams, result)

        If Not result Then

            _modelContext.LogException(_modelContext.LastException)

            SafeTransactionRollback()

            Return False

        End If

        ' As in the set step, exactly one row must change; otherwise the whole export is rolled
        ' back.
        If resultExecuteNonQuery <> 1 Then

            SafeTransactionRollback()

            Return False

        End If

        ' The single commit for the whole export, covering the flag changes and all work done in
        ' between.
        SafeTransactionCommit()

        Return True

    End Function

#End Region ' DB Helper Functions

#Region "DB Transaction Rollback Functions"

    ''' <summary>
    ''' Begins a transaction or, on a pending transaction or a failed begin, shows a message and
    ''' closes the form. If Close throws, End stops the application. It returns nothing, so callers
    ''' check IsInTransaction themselves. The commit and rollback helpers below follow the same
    ''' pattern.
    ''' </summary>
    Private Sub SafeTransactionBegin()

        If _modelContext.IsInTransaction Then

            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação (existe uma transação pendente)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try

                Me.Close()

            Catch ex As Exception

                End

            End Try

        ElseIf Not _modelContext.BeginTransaction Then
            _modelContext.LogException(_modelContext.LastException)

            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try

                Me.Close()

            Catch ex As Exception

                End

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Commits the open transaction. With no transaction, or when the commit fails, it shows a
    ''' message and closes the form the same way.
    ''' </summary>
    Private Sub SafeTransactionCommit()

        If Not _modelContext.IsInTransaction Then

            BrirobexComponents.MessageBox.Show("Erro ao submeter transação (não existe transação iniciada)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try

                Me.Close()

            Catch ex As Exception

                End

            End Try

        ElseIf Not _modelContext.CommitTransaction Then
            _modelContext.LogException(_modelContext.LastException)

            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try

                Me.Close()

            Catch ex As Exception

                End

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Rolls back the open transaction. With no transaction, or when the rollback fails, it shows a
    ''' message and closes the form.
    ''' </summary>
    Private Sub SafeTransactionRollback()

        If Not _modelContext.IsInTransaction Then

            BrirobexComponents.MessageBox.Show("Erro ao anular transação (não existe transação iniciada)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try

                Me.Close()

            Catch ex As Exception

                End

            End Try

        ElseIf Not _modelContext.RollbackTransaction Then
            _modelContext.LogException(_modelContext.LastException)

            BrirobexComponents.MessageBox.Show("Erro ao anular transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try

                Me.Close()

            Catch ex As Exception

                End

            End Try

        End If

    End Sub

#End Region ' DB Transaction Rollback Functions

    ''' <summary>
    ''' Sets the status text and window title from the operation kind in _tpExportacao ("EXPORTA",
    ''' "COPIA", anything else meaning grouping) and the destination type. For example, "EXPORTA"
    ''' with type 7 gives "Exportar Para Guia de Remessa".
    ''' </summary>
    Private Sub ApplyFormLanguage()

        Principal.Refresh()

        Me.ToolStripStatusLabel1.Text = If(_tpExportacao = "EXPORTA", "Seleccione documentos a exportar...", If(_tpExportacao = "COPIA", "Seleccione documentos a copiar...", "Seleccione documentos a agrupar..."))
        Me.BtnCancel.Text = "&Cancelar"

        Me.Text = If(_tpExportacao = "EXPORTA", "Exportar Para ", If(_tpExportacao = "COPIA", "Copiar ", "Agrupar "))

        ' Types not listed, for example 2, leave the title as the prefix alone.
        Select Case _tpDocDestino.ToString
            Case "1"
                Me.Text += "Factura"
            Case "3"
                Me.Text += "Ordem de Produção Automática"
            Case "4"
                Me.Text += "Ordem de Produção Manual"
            Case "5"
                Me.Text += "Ordem de Produção Não Conforme"
            Case "6"
                Me.Text += "Ordem de Produção Montagem"
            Case "7"
                Me.Text += "Guia de Remessa"
            Case "8"
                Me.Text += "Guia de Transporte"
            Case "9"
                Me.Text += "Guia de Transporte Obra"
            Case "10"
                Me.Text += "Nota de Débito"
            Case "11"
                Me.Text += "Nota de Crédito"
            Case "12"
                Me.Text += "Orçamento"
            Case "13"
                Me.Text += "Factura Simplificada"
            Case "14"
                Me.Text += "Factura"
            Case "15"
                Me.Text += "Guia Movimentação"
            Case "16"
                Me.Text += "Guia de Remessa"
            Case "17"
                Me.Text += "Nota de Débito"
            Case "18"
                Me.Text += "Nota de Crédito"
            Case "19"
                Me.Text += "Guia de Devolução"
            Case "20"
                Me.Text += "Guia de Devolução"
            Case "21"
                Me.Text += "Guia de Empréstimo"
            Case "22"
                Me.Text += "Guia de Transporte"
            Case "23"
                Me.Text += "Guia de Encomenda"
            Case "24"
                Me.Text += "Factura Simplificada"
            Case "25"
                Me.Text += "Não Conformidade"
            Case "45"
                Me.Text += "Factura Recibo"
        End Select

    End Sub

    ''' <summary>
    ''' Builds a type-specific field name from the prefix "Cod" or "Export" and a suffix for the
    ''' document type. Any other prefix, or an unlisted type, returns an empty string.
    ''' </summary>
    Private Function GetFieldNameByDocumentType(ByVal type As Integer, _
                                                ByVal fieldNameType As String) As String

        If Not {"Cod", "Export"}.Contains(fieldNameType) Then

            Return String.Empty

        End If

        ' "Export" always gets an underscore, and "Cod" gets one only for type 25. Examples: (7,
        ' "Export") gives "Export_GRM", (7, "Cod") gives "CodGRM", and (25, "Cod") gives "Cod_NC".
        fieldNameType += If(fieldNameType = "Export" Or type = 25, "_", "")

        Select Case type

            Case 1, _
                 14 ' DESC: Factura

                Return fieldNameType + "FT"

            Case 3 ' DESC: Ordem de Produção Automática

                Return fieldNameType + "OP"

            Case 4 ' DESC: Ordem de Produção Manual

                Return fieldNameType + "OPM"

            Case 5 ' DESC: Ordem de Produção Não Conforme

                Return fieldNameType + "OPNC"

            Case 6 ' DESC: Ordem de Produção Montagem

                Return fieldNameType + "OPMT"

            Case 7, _
                 16 ' DESC: Guia de Remessa

                Return fieldNameType + "GRM"

            Case 8, _
                 22 ' DESC: Guia de Transporte

                Return fieldNameType + "GT"

            Case 9 ' DESC: Guia de Transporte Obra

                Return fieldNameType + "GTO"

            Case 10, _
                 17 ' DESC: Nota de Débito

                Return fieldNameType + "NTD"

            Case 11, _
                 18 ' DESC: Nota de Crédito

                Return fieldNameType + "NTC"

            Case 12 ' DESC: Orçamentos

                Return fieldNameType + "ORC"

            Case 13, _
                 24 ' DESC: Vendas

                Return fieldNameType + "VND"

            Case 19, _
                 20 ' DESC: Guia de Devolução ; Guia de Devolução a Fornecedor

                Return fieldNameType + "DEV"

            Case 21 ' DESC: Guia de Empréstimo

                Return fieldNameType + "EMP"

            Case 23 ' DESC: Guia de Encomenda

                Return fieldNameType + "ENC"

            Case 25 ' DESC: Não Conformidade

                Return fieldNameType + "NC"

            Case 45 ' DESC: Factura Recibo

                Return fieldNameType + "FR"

            ' Unmapped types, for example 2 or 15, return an empty string.
            Case Else

                Return String.Empty

        End Select

    End Function

End Class
