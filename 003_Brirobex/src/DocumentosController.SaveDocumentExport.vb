' Records which lines of a source document were exported into a target document, plus two
' line-lookup helpers. SaveDocumentExport is the shared entry point, used without a controller
' instance. It loads and checks both document headers, their document types and their line sets.
' It then writes one master export row and one detail row per selected line id, pairing each with
' a target line by CBarras. IsExternalCode and IsGroupedExternalCode are instance helpers that
' read through the controller's _modelContext field. Each returns -1 on a read error, 0 when the
' line has no reference and 1 when the referenced record loads.
Imports BrirobexComponents
Imports Brirobex.Model

Partial Public Class DocumentosController

#Region "Members"

#End Region

#Region "Partial Methods"

    Partial Public Class DocumentoLnVidroInfo
        ''' <summary>
        ''' Per-line glass data holder, starting in a failed, empty state: IsSuccess is False and
        ''' ErrorMessage is Nothing until a caller fills them.
        ''' </summary>
        Public Property IsSuccess As Boolean = False
        Public Property ErrorMessage As String = Nothing
        ''' <summary>
        ''' Width and height are kept as Double so fractional measurements survive; the area and
        ''' weight groups below pair a per-unit value with a total.
        ''' </summary>
        Public Property Largura As Double = 0
        Public Property Altura As Double = 0
        Public Property VidrosNum As Integer = 0
        Public Property Quant As Double = 0

        Public Property AreaRealUnit As Double = 0
        Public Property AreaRealTotal As Double = 0
        Public Property AreaUnit As Double = 0
        Public Property AreaTotal As Double = 0

        Public Property VidrosAreaUnit As Double = 0
        Public Property VidrosAreaTotal As Double = 0

        Public Property PesoKonst As Double = 0
        Public Property PesoUnit As Double = 0
        Public Property PesoTotal As Double = 0

        ''' <summary>
        ''' New Double(2) {} allocates three elements, indices 0 to 2, all zero, so callers can
        ''' index up to 2 without resizing.
        ''' </summary>
        Public Property Espessuras As Double() = New Double(2) {}

        ''' <summary>
        ''' Flags for whether a minimum-area factor or a centimetre rounding surcharge affected the
        ''' line's values.
        ''' </summary>
        Public Property HasAgravAreaMinFact As Boolean = False
        Public Property HasAgravArredCm As Boolean = False

    End Class

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Returns True only when every check and save succeeds. On any failure it logs the exception,
    ''' shows a message box and returns False. lineIdsText is a comma-separated list of source line
    ''' ids, for example "101,102". Records saved before a failure stay saved; nothing in this
    ''' method removes them.
    ''' </summary>
    Public Shared Function SaveDocumentExport(modelContext As ModelContext, CodDocSelec As String, NewCodDocumento As String, lineIdsText As String) As Boolean
        Try
            ' --------------------------------------------------------------------------------------------------
            ' LER TIPO DE DOCUMENTOS ORIGEM
            ' --------------------------------------------------------------------------------------------------
            Dim sourceDocument As New DocumentoCbTable(modelContext, Nothing, CodDocSelec)
            ' Refresh loads the header by code. On False the model context's LastException holds
            ' the cause, which is why it is logged before returning.
            If Not sourceDocument.Refresh Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao ler documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Emitir, InvoiceStatus and Tipo_Doc are all copied into the export master later, so a
            ' missing value stops the export here instead of saving an incomplete record.
            If IsNothing(sourceDocument.Emitir) Then
                MessageBox.Show("Erro ao verificar estado de emissão de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(sourceDocument.InvoiceStatus) Then
                MessageBox.Show("Erro ao verificar estado de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(sourceDocument.Tipo_Doc) Then
                MessageBox.Show("Erro ao verificar tipo de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' VERIFICAR LINHAS DE DOCUMENTO DE ORIGEM
            Dim linesSource As Dictionary(Of String, DocumentoLnTable) = sourceDocument.GetLines
            If IsNothing(linesSource) Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao ler corpo do documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' --------------------------------------------------------------------------------------------------
            ' LER TIPO DE DOCUMENTOS DESTINO
            ' --------------------------------------------------------------------------------------------------
            Dim targetDocument As New DocumentoCbTable(modelContext, Nothing, NewCodDocumento)
            ' The same header checks as for the source, because the master stores the target's
            ' issue flag, status and type too.
            If Not targetDocument.Refresh Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao ler documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(targetDocument.Emitir) Then
                MessageBox.Show("Erro ao verificar estado de emissão de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(targetDocument.InvoiceStatus) Then
                MessageBox.Show("Erro ao verificar estado de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(targetDocument.Tipo_Doc) Then
                MessageBox.Show("Erro ao verificar tipo de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' The type record supplies the code stored on the master. Both Abreviatura and TmpAbrv
            ' must exist because the issue flag decides which one is used.
            Dim sourceDocumentType As New TiposDocumentosTable(modelContext, Nothing, sourceDocument.Tipo_Doc)
            If Not sourceDocumentType.Refresh Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao ler tipo de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(sourceDocumentType.Abreviatura) Then
                MessageBox.Show("Erro ao verificar abreviatura de tipo de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(sourceDocumentType.TmpAbrv) Then
                MessageBox.Show("Erro ao verificar abreviatura temporária de tipo de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' The target type needs the same pair of abbreviations for DTypeCode.
            Dim targetDocumentType As New TiposDocumentosTable(modelContext, Nothing, targetDocument.Tipo_Doc)
            If Not targetDocumentType.Refresh Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao ler tipo de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(targetDocumentType.Abreviatura) Then
                MessageBox.Show("Erro ao verificar abreviatura de tipo de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(targetDocumentType.TmpAbrv) Then
                MessageBox.Show("Erro ao verificar abreviatura temporária de tipo de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' VERIFICAR DOCUMENTO DE DESTINO
            Dim linesTarget As Dictionary(Of String, DocumentoLnTable) = targetDocument.GetLines
            If IsNothing(linesTarget) Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao ler corpo do documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' --------------------------------------------------------------------------------------------------
            ' LER DATA DO SERVIDOR
            ' --------------------------------------------------------------------------------------------------
            Dim dateNow As Date = sourceDocument.GetDate().Value
            If IsNothing(dateNow) Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' --------------------------------------------------------------------------------------------------
            ' GRAVAR LINHAS DE MASTER DE DOCUMENTO EXPORT
            ' --------------------------------------------------------------------------------------------------

            Dim linesTargetIds As String() = lineIdsText.Split(","c)

            Dim exportMaster As New DocumentExportTable(modelContext, Nothing, Nothing)
            exportMaster.Init()
            exportMaster.ParentId = Nothing
            ' CShort throws OverflowException above 32767 lines, which the outer Catch handles.
            ' DLinesCount counts the selected ids, not the target document's lines.
            exportMaster.SLinesCount = CShort(linesSource.Count)
            exportMaster.DLinesCount = CShort(linesTargetIds.Count)
            exportMaster.STypeId = sourceDocument.Tipo_Doc
            ' An issued document is identified by its type's Abreviatura and an unissued one by
            ' TmpAbrv. For example, Emitir False gives TmpAbrv.
            exportMaster.STypeCode = If(sourceDocument.Emitir, sourceDocumentType.Abreviatura, sourceDocumentType.TmpAbrv)
            exportMaster.DTypeId = targetDocument.Tipo_Doc
            exportMaster.DTypeCode = If(targetDocument.Emitir, targetDocumentType.Abreviatura, targetDocumentType.TmpAbrv)
            exportMaster.SId = sourceDocument.EntityId
            exportMaster.SCode = sourceDocument.EntityId2
            exportMaster.DId = targetDocument.EntityId
            exportMaster.DCode = targetDocument.EntityId2
            exportMaster.SIssued = sourceDocument.Emitir
            exportMaster.DIssued = targetDocument.Emitir
            ' The issue date is recorded only for issued documents; otherwise it is Nothing.
            exportMaster.SIssuedDate = If(sourceDocument.Emitir, sourceDocument.DataEmissao, Nothing)
            exportMaster.DIssuedDate = If(targetDocument.Emitir, targetDocument.DataEmissao, Nothing)
            exportMaster.SStatus = sourceDocument.InvoiceStatus
            exportMaster.DStatus = targetDocument.InvoiceStatus
            ' The master row carries no line fields; these are filled only on detail rows.
            exportMaster.SLineId = Nothing
            exportMaster.SLineCode = Nothing
            exportMaster.DLineId = Nothing
            exportMaster.DLineCode = Nothing
            exportMaster.IsExportedForce = False
            exportMaster.IsActive = True
            exportMaster.IsDeleted = False
            exportMaster.CreatedAt = dateNow
            ' The creating user is the text of the lblUser label on Principal.
            exportMaster.CreatedBy = Principal.lblUser.Text
            exportMaster.UpdatedAt = Nothing
            exportMaster.UpdatedBy = Nothing
            exportMaster.DeletedAt = Nothing
            exportMaster.DeletedBy = Nothing
            ' WasExported is checked before saving: a negative value means the check itself
            ' failed, a positive one means this header was already exported. Save runs only when
            ' the result is 0, because the ElseIf chain stops at the first matching branch.
            Dim wasExported As Long = exportMaster.WasExported
            If wasExported < 0 Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao ler verificar estado da exportação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf wasExported > 0 Then
                MessageBox.Show("Erro: cabeçalho já exportado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf exportMaster.Save(Nothing) = False Then
                modelContext.LogException(modelContext.LastException)
                MessageBox.Show("Erro ao gravar cabeçalho de exportação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' One detail row per selected id, in the order the ids appear in lineIdsText.
            For Each lineTargetId In linesTargetIds
                ' Each line is loaded by its numeric id rather than taken from linesSource, so the
                ' next checks confirm it really belongs to the source document.
                Dim lineSource As New DocumentoLnTable(modelContext, CLng(lineTargetId), Nothing)
                If Not lineSource.Refresh Then
                    modelContext.LogException(modelContext.LastException)
                    MessageBox.Show("Erro ao ler linha de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsNothing(lineSource.Linha) Then
                    MessageBox.Show("Erro ao verificar número de linha de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' A line whose Codigo differs from the source header's EntityId belongs to another
                ' document and aborts the whole export.
                If lineSource.Codigo <> sourceDocument.EntityId Then
                    MessageBox.Show("Erro ao verificar integridade de linha de documento de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                Dim lineTarget As DocumentoLnTable = Nothing
                ' The target line is the first one with the same CBarras as the source line;
                ' dictionary order decides between duplicates.
                For Each l1 In linesTarget.Values
                    If l1.CBarras = lineSource.CBarras Then
                        lineTarget = l1
                        Exit For
                    End If
                Next
                ' With no CBarras match the detail is paired with the first target line. If the
                ' target has no lines at all, First throws and the outer Catch reports it.
                If IsNothing(lineTarget) Then
                    lineTarget = linesTarget.Values.First
                End If
                If IsNothing(lineTarget.Linha) Then
                    MessageBox.Show("Erro ao verificar número de linha de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If lineTarget.Codigo <> targetDocument.EntityId Then
                    MessageBox.Show("Erro ao verificar integridade de linha de documento de destino!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                Dim exportLine As New DocumentExportTable(modelContext, Nothing, Nothing)
                exportLine.Init()
                ' Links the detail to the master through the master's EntityId as it stands after
                ' its Save. All document-level fields are copied from the master so every detail
                ' repeats them.
                exportLine.ParentId = exportMaster.EntityId
                exportLine.SLinesCount = Nothing
                exportLine.DLinesCount = Nothing
                exportLine.STypeId = exportMaster.STypeId
                exportLine.STypeCode = exportMaster.STypeCode
                exportLine.DTypeId = exportMaster.DTypeId
                exportLine.DTypeCode = exportMaster.DTypeCode
                exportLine.SId = exportMaster.SId
                exportLine.SCode = exportMaster.SCode
                exportLine.DId = exportMaster.DId
                exportLine.DCode = exportMaster.DCode
                exportLine.SIssued = exportMaster.SIssued
                exportLine.DIssued = exportMaster.DIssued
                exportLine.SIssuedDate = exportMaster.SIssuedDate
                exportLine.DIssuedDate = exportMaster.DIssuedDate
                exportLine.SStatus = exportMaster.SStatus
                exportLine.DStatus = exportMaster.DStatus
                ' The line-level pair: the source and target line ids, with each line's Linha
                ' number as its code.
                exportLine.SLineId = lineSource.EntityId
                exportLine.SLineCode = lineSource.Linha
                exportLine.DLineId = lineTarget.EntityId
                exportLine.DLineCode = lineTarget.Linha
                exportLine.IsExportedForce = False
                exportLine.IsActive = True
                exportLine.IsDeleted = False
                ' Each detail takes a fresh date from GetDate, so its CreatedAt can differ from
                ' the master's dateNow.
                exportLine.CreatedAt = exportLine.GetDate.Value
                exportLine.CreatedBy = Principal.lblUser.Text
                exportLine.UpdatedAt = Nothing
                exportLine.UpdatedBy = Nothing
                exportLine.DeletedAt = Nothing
                exportLine.DeletedBy = Nothing
                ' The same three-way result as for the master. A line already exported stops the
                ' loop, but the master and any earlier details remain saved.
                Dim lineWasExported As Long = exportLine.WasExported
                If lineWasExported < 0 Then
                    modelContext.LogException(modelContext.LastException)
                    MessageBox.Show("Erro ao ler verificar estado da exportação da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                ElseIf lineWasExported > 0 Then
                    MessageBox.Show("Erro: linha já exportada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                ElseIf exportLine.Save(Nothing) = False Then
                    modelContext.LogException(modelContext.LastException)
                    MessageBox.Show("Erro ao gravar detalhe de exportação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next

            ' DocumentIssue runs only for source type ids 3 to 6 inclusive; every other type
            ' finishes without it.
            Select Case exportMaster.STypeId
                Case 3 To 6
                    If Not exportMaster.DocumentIssue(sourceDocument, Principal.lblUser.Text) Then
                        modelContext.LogException(modelContext.LastException)
                        MessageBox.Show("Erro ao assinalar OF, como emitida, na tabela de exportações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If
            End Select

            Return True
        Catch ex As Exception
            ' Any exception not handled above, including conversion, overflow and First on an
            ' empty collection, is logged and reported here, and the method returns False.
            modelContext.LogException(ex)
            MessageBox.Show("Erro inesperado ao atualizar tabela de exportação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Adds the distance to the next multiple of iRoundTo. For example, 7 and 5 give 7 + (5 - 2) =
    ''' 10. Mod by a zero iRoundTo throws DivideByZeroException.
    ''' </summary>
    Private Function RoundUp(ByVal iNum As Long, ByVal iRoundTo As Long) As Long
        RoundUp = iNum + (iRoundTo - iNum Mod iRoundTo)
    End Function

    ''' <summary>
    ''' Returns -1 when a read fails and puts the cause in ex. Returns 0 when the line carries no
    ''' external code and 1 when the referenced record was loaded into codigosExternosClienteCb.
    ''' </summary>
    Private Function IsExternalCode(ByVal documentoLnID As Long, Optional ByRef ex As Exception = Nothing, Optional ByRef codigosExternosClienteCb As Brirobex.Model.CodigosExternosClienteCbTable = Nothing) As Short
        Dim documentoLn As New DocumentoLnTable(_modelContext, documentoLnID, Nothing)
        If Not documentoLn.Refresh Then
            ex = _modelContext.LastException
            Return -1
        ElseIf IsNothing(documentoLn.CodigoExternoClienteCbId) And IsNothing(documentoLn.CodigoExternoClienteCbCode) Then
            Return 0
        ElseIf (documentoLn.CodigoExternoClienteCbId <= 0) And (If(documentoLn.CodigoExternoClienteCbCode, String.Empty).Trim.Length = 0) Then
            Return 0
        Else
            ' The record is loaded by id only, even when the line's code is filled in.
            codigosExternosClienteCb = New CodigosExternosClienteCbTable(_modelContext, documentoLn.CodigoExternoClienteCbId, Nothing)
            If Not codigosExternosClienteCb.Refresh Then
                ex = _modelContext.LastException
                Return -1
            Else
                Return 1
            End If
        End If
    End Function

    ''' <summary>
    ''' Same -1/0/1 scheme as IsExternalCode, applied to the line's grouped external code header. On
    ''' success the loaded header is handed back through groupedExternalCodeHeader.
    ''' </summary>
    Private Function IsGroupedExternalCode(ByVal documentoLnID As Long, Optional ByRef ex As Exception = Nothing, Optional ByRef groupedExternalCodeHeader As Brirobex.Model.GroupedExternalCodeHeaderTable = Nothing) As Short
        Dim documentoLn As New DocumentoLnTable(_modelContext, documentoLnID, Nothing)
        If Not documentoLn.Refresh Then
            ex = _modelContext.LastException
            Return -1
        ElseIf IsNothing(documentoLn.GroupedExternalCodeHeaderId) And IsNothing(documentoLn.GroupedExternalCodeHeaderCode) Then
            Return 0
        ElseIf (documentoLn.GroupedExternalCodeHeaderId <= 0) And (If(documentoLn.GroupedExternalCodeHeaderCode, String.Empty).Trim.Length = 0) Then
            Return 0
        Else
            groupedExternalCodeHeader = New GroupedExternalCodeHeaderTable(_modelContext, documentoLn.GroupedExternalCodeHeaderId, Nothing)
            If Not groupedExternalCodeHeader.Refresh Then
                ex = _modelContext.LastException
                Return -1
            Else
                Return 1
            End If
        End If
    End Function

#End Region

End Class
