Imports BrirobexComponents.ModelAttributes
Imports BrirobexComponents
Imports System.Data.SqlClient
Imports BrirobexInternetServices
Imports BrirobexDXF
Imports System.Web
Imports Microsoft.ReportingServices
Imports Microsoft.ReportingServices.ReportProcessing
Imports Brirobex.Utils
Imports Brirobex.Model
Imports System.Data.OleDb
Imports BrirobexDXFLib.Drawing

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Exportação"

    ''' <summary>
    ''' Undoes the export link when a line that came from an earlier document is deleted from this
    ''' one. It returns False after showing its own message box if any read or save fails. It
    ''' returns True when the link was undone or there was nothing to undo. Order is fixed: all
    ''' reads first, then the export record is deleted, then the source line is saved, then the
    ''' source header.
    ''' </summary>
    Private Function DocumentLineExportDelete(ByVal documentoLn As DocumentoLnTable) As Boolean

        ' The first DocumentExportTable is created without a key and prepared with Init, then used
        ' only for the DocumentSLineId lookup that follows. Once that lookup yields the
        ' export-line key, the variable is reassigned to a keyed instance, so nothing read from
        ' this first instance is used after the three-way check on codLn.
        Dim documentExportTable As New DocumentExportTable(_modelContext)
        ' Init is called on this unkeyed instance before DocumentSLineId. The keyed
        ' DocumentExportTable instances created later are loaded through Refresh and never call
        ' Init.
        documentExportTable.Init()

        Dim preExportDocumentExport As Integer = -1
        Dim preExportDocumentExportLine As Long = -1
        ' A negative result means the export table could not be read, zero means this line did not
        ' come from an export, and a positive value is the key of the source line.
        ' preExportDocumentExportLine starts at -1 and is used below as the key of the export-line
        ' record.
        Dim codLn As Long = documentExportTable.DocumentSLineId(documentoLn, preExportDocumentExport, preExportDocumentExportLine)

        ' Only a positive codLn lets the function go on. Both early exits come before any record
        ' is written, so a failed lookup and a line with no export link both leave the database as
        ' it was. They differ only in the result: False with a message for a negative value, True
        ' silently for zero. Example: codLn = -1 shows the message and returns False, codLn = 0
        ' returns True, and codLn = 57 continues with 57 as the source line key.
        If codLn < 0 Then
            ' The dialog reports a failure to read the export table. It is the only message shown
            ' for a negative lookup result.
            MessageBox.Show("Ocorreu um erro ao ler a tabela de exportações para sinalizar a linha de documento de origem como disponível para reexportação!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        ElseIf codLn = 0 Then
            ' A line with no export link is not treated as an error, so the caller gets True with
            ' no message and no record touched.
            Return True
        End If


        ' Replaces the lookup instance with one bound to the export-line record found above.
        ' ParentId and DocumentLineDelete below act on that row.
        documentExportTable = New DocumentExportTable(_modelContext, preExportDocumentExportLine)
        ' Refresh must succeed here before ParentId is read in the next step, because the header
        ' key comes from this loaded row. A False result aborts with a message, still before any
        ' write.
        If Not documentExportTable.Refresh() Then
            MessageBox.Show("Erro ao ler tabela de exportações!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        ' The header export record is found through the line record's ParentId. Failing to load it
        ' aborts before anything is written.
        Dim headerDocumentExportTable As New DocumentExportTable(_modelContext, documentExportTable.ParentId)
        ' ParentId is taken from the line record just loaded, so this step must stay after the
        ' Refresh above. The header export record is loaded only so that its DLinesCount can be
        ' checked next, and nothing on it is written in this function.
        If Not headerDocumentExportTable.Refresh() Then
            MessageBox.Show("Erro ao ler cabeçalho de exportação na tabela de exportações!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        ' A header whose line count comes back as Nothing aborts here, still before any write.
        If IsNothing(headerDocumentExportTable.DLinesCount) Then
            ' IsNothing rejects only a missing value. A count of zero, or any other number, passes
            ' this check and the function goes on.
            MessageBox.Show("Erro ao contar linhas de cabeçalho de exportação na tabela de exportações!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        ' nowFlag starts at -1 and is set by DocumentLineDelete. It is read only in the second
        ' Select, where 0 is the one value that removes this document's code from the source
        ' header's list.
        Dim nowFlag As Integer = -1
        ' This is the first write. Every read check above runs before it, so a read failure leaves
        ' the database unchanged. A failure after this point returns False with the export record
        ' already gone.
        If Not documentExportTable.DocumentLineDelete(documentoLn, Principal.lblUser.Text, nowFlag) Then
            ' DocumentLineDelete receives the deleted line, the text of the lblUser label on the
            ' Principal form, and nowFlag, which it sets, and it reports success as a Boolean.
            ' When it returns False, this message is shown, the function returns, and nowFlag is
            ' never read.
            MessageBox.Show("Ocorreu um erro ao sinalizar o documento na tabela de exportaçoes!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            ' On this path neither source record has been loaded yet, so the source line and
            ' source header keep every stored value.
            Return False
        End If

        ' codLn from the lookup is the key of the source line.
        Dim preExportdocumentoLnTable As New DocumentoLnTable(_modelContext, codLn)
        ' The source line is loaded only now, after the export record is gone. Its Cod fields are
        ' what the first Select compares with this document's Codigo, and the same instance is
        ' later saved with three columns, so Refresh must come before both.
        If Not preExportdocumentoLnTable.Refresh() Then
            MessageBox.Show("Erro ao ler linha de documento de origem para sinalizar como disponível para reexportação!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            ' Returning here leaves the export record deleted, while the source line and source
            ' header keep their stored flags and Cod values, because neither has been saved.
            Return False
        End If

        ' The source line's Codigo is the key of its document header, which holds the
        ' document-level export flag and code list.
        Dim preExportDocumentoCbTable As New DocumentoCbTable(_modelContext, preExportdocumentoLnTable.Codigo)
        ' The source header is loaded before the first Select even though it is written only after
        ' SKIPPRE. A failure to read it therefore stops the function before the source line is
        ' changed.
        If Not preExportDocumentoCbTable.Refresh() Then
            MessageBox.Show("Erro ao ler documento de origem para sinalizar como disponível para reexportação!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        ' This loads the current document's header, not the source's. Its Codigo is the value the
        ' source line and source header carry in their Cod fields, and the comparisons and
        ' removals below depend on it.
        Dim documentoCbTable As New DocumentoCbTable(_modelContext, documentoLn.Codigo)
        ' A failure here also returns before the source line is saved. The message text is
        ' identical to the one for the source header, so the dialog alone does not tell the two
        ' read failures apart.
        If Not documentoCbTable.Refresh() Then
            MessageBox.Show("Erro ao ler documento de origem para sinalizar como disponível para reexportação!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Tipo_Doc is read from the source header, but the column pair below is chosen from TpDoc
        ' and not from this source type.
        Dim preExportDoctype As Integer = preExportDocumentoCbTable.Tipo_Doc.Value

        ' Both names start empty. Every branch of the next Select assigns both of them, so after
        ' it they are either both set or both empty.
        Dim preExportFieldName As String = String.Empty
        Dim documentFieldName As String = String.Empty

        ' Maps this form's document type to the pair of columns that link a source record to it.
        ' Several types share one pair; for example, 7 and 16 both use Export_GRM and CodGRM. The
        ' strings set here must match the Case labels in both Select blocks below, or no case
        ' runs.
        Select Case TpDoc
            ' Example: with TpDoc = 33 this branch sets Export_FT and CodFT. The first Select then
            ' compares the source line's CodFT with this document's Codigo, and the second Select
            ' edits the source header's CodFT list.
            Case 1, 14, 33
                preExportFieldName = "Export_FT"
                documentFieldName = "CodFT"
            ' Types 2 and 15, and any type not listed, get no pair. For them the function stops
            ' after the export record is deleted.
            Case 2
                preExportFieldName = String.Empty
                documentFieldName = String.Empty
            Case 3
                ' Each non-empty branch pairs an Export_ column with a Cod column that has the
                ' same suffix. Only preExportFieldName is matched later, so a new type that maps
                ' to an existing pair only needs to be added to that pair's Case list here.
                preExportFieldName = "Export_OP"
                documentFieldName = "CodOP"
            Case 4
                preExportFieldName = "Export_OPM"
                documentFieldName = "CodOPM"
            Case 5
                preExportFieldName = "Export_OPNC"
                documentFieldName = "CodOPNC"
            Case 6
                preExportFieldName = "Export_OPMT"
                documentFieldName = "CodOPMT"
            Case 7, 16
                ' Types 7 and 16 land on the same pair, so both later reach the Export_GRM cases
                ' and their Cod field comparisons.
                preExportFieldName = "Export_GRM"
                documentFieldName = "CodGRM"
            Case 8, 22
                preExportFieldName = "Export_GT"
                documentFieldName = "CodGT"
            Case 9
                preExportFieldName = "Export_GTO"
                documentFieldName = "CodGTO"
            Case 10, 17
                preExportFieldName = "Export_NTD"
                documentFieldName = "CodNTD"
            Case 11, 18
                preExportFieldName = "Export_NTC"
                documentFieldName = "CodNTC"
            ' Type 32 has its own NTCA pair, separate from the NTC pair that types 11 and 18
            ' share. The two Selects below keep separate cases for NTC and NTCA.
            Case 32
                preExportFieldName = "Export_NTCA"
                documentFieldName = "CodNTCA"
            Case 12
                preExportFieldName = "Export_ORC"
                documentFieldName = "CodORC"
            Case 13, 24
                preExportFieldName = "Export_VND"
                documentFieldName = "CodVND"
            Case 15 'Ordens de trabalho
                preExportFieldName = String.Empty
                documentFieldName = String.Empty
            Case 19, 20
                preExportFieldName = "Export_DEV"
                documentFieldName = "CodDEV"
            Case 21
                preExportFieldName = "Export_EMP"
                documentFieldName = "CodEMP"
            Case 23
                preExportFieldName = "Export_ENC"
                documentFieldName = "CodENC"
            ' Type 25 pairs Export_NC with Cod_NC, with an underscore, unlike every other pair.
            ' The property and the column in the Save lists below use the same spelling.
            Case 25
                preExportFieldName = "Export_NC"
                documentFieldName = "Cod_NC"
            ' Type 45 maps to the FR pair, which is the last case in both Selects below.
            Case 45
                preExportFieldName = "Export_FR"
                documentFieldName = "CodFR"
            Case Else
                preExportFieldName = String.Empty
                documentFieldName = String.Empty
        End Select

        ' Reaching this return leaves the source line and header untouched, although the export
        ' record was already deleted by DocumentLineDelete. The result is still True, so the
        ' caller sees success.
        If preExportFieldName = String.Empty Or documentFieldName = String.Empty Then
            ' Every branch assigns both strings together, so either test alone would give the same
            ' answer here. Or still evaluates both sides.
            Return True
        End If

        ' Each case releases the source line only while its Cod field still equals this document's
        ' Codigo. A line that now points to another document stays marked. Either way control
        ' jumps to SKIPPRE, and only a failed Save returns False.
        Select Case preExportFieldName
            ' A mismatch jumps to SKIPPRE instead of returning, so the source header is still
            ' updated for this type.
            Case "Export_FT"
                If Not preExportDocumentoLnTable.CodFT = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If

                ' The three assignments change only the in-memory row. Nothing reaches the
                ' database until the Save below, and if that Save fails the function returns with
                ' these values changed on this instance only.
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False 'reexportação de linhas causa duplicações
                preExportDocumentoLnTable.Export_FT = False
                ' Clearing CodFT drops the link that the equality test above relies on, so running
                ' this again for the same line finds no match.
                preExportDocumentoLnTable.CodFT = Nothing
                ' Only the three named columns are saved, so other values on the loaded row are
                ' not written. Any result other than False counts as success.
                If preExportDocumentoLnTable.Save({"Export_FT", "CodFT", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    ' Save takes the list of column names to write. The names here must match the
                    ' properties changed just above, or a changed value would not be stored.
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                ' Returning here leaves the export record deleted and the source header unsaved,
                ' because the header update comes only after SKIPPRE.
                Return False
            ' The cases from here through Export_NC repeat the Export_FT steps with their own
            ' column pair. A type with a new pair needs a matching case here and another in the
            ' second Select. Without them, control falls through to SKIP and the source records
            ' are not written.
            Case "Export_OP"
                If Not preExportDocumentoLnTable.CodOP = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_OP = False
                preExportDocumentoLnTable.CodOP = Nothing
                ' The same Save contract as the FT case applies: only these three columns are
                ' written, and any result other than False leads to SKIPPRE.
                If preExportDocumentoLnTable.Save({"Export_OP", "CodOP", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_OPM"
                If Not preExportDocumentoLnTable.CodOPM = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_OPM = False
                preExportDocumentoLnTable.CodOPM = Nothing
                If preExportDocumentoLnTable.Save({"Export_OPM", "CodOPM", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_OPNC"
                If Not preExportDocumentoLnTable.CodOPNC = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_OPNC = False
                preExportDocumentoLnTable.CodOPNC = Nothing
                If preExportDocumentoLnTable.Save({"Export_OPNC", "CodOPNC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_OPMT"
                If Not preExportDocumentoLnTable.CodOPMT = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_OPMT = False
                preExportDocumentoLnTable.CodOPMT = Nothing
                If preExportDocumentoLnTable.Save({"Export_OPMT", "CodOPMT", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_GRM"
                ' For TpDoc 7 or 16 this case runs, testing the source line's CodGRM against this
                ' document's Codigo.
                If Not preExportDocumentoLnTable.CodGRM = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_GRM = False
                preExportDocumentoLnTable.CodGRM = Nothing
                If preExportDocumentoLnTable.Save({"Export_GRM", "CodGRM", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_GT"
                If Not preExportDocumentoLnTable.CodGT = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_GT = False
                preExportDocumentoLnTable.CodGT = Nothing
                If preExportDocumentoLnTable.Save({"Export_GT", "CodGT", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_GTO"
                If Not preExportDocumentoLnTable.CodGTO = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_GTO = False
                preExportDocumentoLnTable.CodGTO = Nothing
                If preExportDocumentoLnTable.Save({"Export_GTO", "CodGTO", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_NTD"
                If Not preExportDocumentoLnTable.CodNTD = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_NTD = False
                preExportDocumentoLnTable.CodNTD = Nothing
                If preExportDocumentoLnTable.Save({"Export_NTD", "CodNTD", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_NTC"
                If Not preExportDocumentoLnTable.CodNTC = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_NTC = False
                preExportDocumentoLnTable.CodNTC = Nothing
                If preExportDocumentoLnTable.Save({"Export_NTC", "CodNTC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_NTCA"
                If Not preExportDocumentoLnTable.CodNTCA = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_NTCA = False
                preExportDocumentoLnTable.CodNTCA = Nothing
                If preExportDocumentoLnTable.Save({"Export_NTCA", "CodNTCA", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_ORC"
                If Not preExportDocumentoLnTable.CodORC = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_ORC = False
                preExportDocumentoLnTable.CodORC = Nothing
                If preExportDocumentoLnTable.Save({"Export_ORC", "CodORC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_VND"
                ' Types 13 and 24 both reach this case through the VND pair.
                If Not preExportDocumentoLnTable.CodVND = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_VND = False
                preExportDocumentoLnTable.CodVND = Nothing
                If preExportDocumentoLnTable.Save({"Export_VND", "CodVND", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_DEV"
                ' Types 19 and 20 both reach this case through the DEV pair.
                If Not preExportDocumentoLnTable.CodDEV = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_DEV = False
                preExportDocumentoLnTable.CodDEV = Nothing
                If preExportDocumentoLnTable.Save({"Export_DEV", "CodDEV", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_EMP"
                If Not preExportDocumentoLnTable.CodEMP = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_EMP = False
                preExportDocumentoLnTable.CodEMP = Nothing
                If preExportDocumentoLnTable.Save({"Export_EMP", "CodEMP", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_ENC"
                If Not preExportDocumentoLnTable.CodENC = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_ENC = False
                preExportDocumentoLnTable.CodENC = Nothing
                If preExportDocumentoLnTable.Save({"Export_ENC", "CodENC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_NC"
                If Not preExportDocumentoLnTable.Cod_NC = documentoCbTable.Codigo Then
                    GoTo SKIPPRE
                End If
                preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                preExportDocumentoLnTable.Export_NC = False
                preExportDocumentoLnTable.Cod_NC = Nothing
                If preExportDocumentoLnTable.Save({"Export_NC", "Cod_NC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIPPRE
                End If

                MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            Case "Export_FR"
                ' This case tests for equality instead of jumping on inequality. The result
                ' matches the other cases: on a mismatch it leaves the Select and reaches SKIPPRE.
                If preExportDocumentoLnTable.CodFR = documentoCbTable.Codigo Then
                    ' Inside the If the steps match the other cases: three values are changed,
                    ' then exactly those columns are saved, and a failed Save returns False.
                    preExportDocumentoLnTable.BLOQUEIA_EXPORTACOES = False
                    preExportDocumentoLnTable.Export_FR = False
                    preExportDocumentoLnTable.CodFR = Nothing
                    If preExportDocumentoLnTable.Save({"Export_FR", "CodFR", "BLOQUEIA_EXPORTACOES"}) <> False Then
                        GoTo SKIPPRE
                    End If

                    MessageBox.Show("Erro ao gravar estado de exportação na linha de documento de origem!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
        End Select


' The source header is processed even when the source line did not match above. Its Export flag
' and BLOQUEIA_EXPORTACOES are therefore cleared even when the line itself was left marked.
SKIPPRE:

        'reexportação de linhas causa duplicações
        preExportDocumentoCbTable.BLOQUEIA_EXPORTACOES = False

        ' Every case ends either at SKIP or in Return False. The numbers #19 to #36 in the
        ' messages identify which column pair failed to save.
        Select Case preExportFieldName
            ' The header's Export_FT is set to False whatever nowFlag holds, and only the CodFT
            ' list depends on nowFlag. A header whose list still names other documents is
            ' therefore also saved with Export_FT False.
            Case "Export_FT"
                preExportDocumentoCbTable.Export_FT = False
                If nowFlag = 0 Then
                    ' Cod fields on the source header hold a ", "-separated list of document
                    ' codes. Only entries equal to this document's code are removed, wherever
                    ' they stand in the list. Example: "12, 15" with Codigo "15"
                    ' becomes "12", and "15" alone becomes an empty string. The list is only cut
                    ' when DocumentLineDelete set nowFlag to 0; any other value keeps it whole.
                    preExportDocumentoCbTable.CodFT = RemoveCodeFromList(preExportDocumentoCbTable.CodFT, CStr(documentoCbTable.Codigo))
                End If
                ' A list left empty or holding only spaces is stored as Nothing, not as blank
                ' text. Trim is used only for this test; a non-empty list is saved with its spaces
                ' unchanged.
                preExportDocumentoCbTable.CodFT = If(preExportDocumentoCbTable.CodFT IsNot Nothing AndAlso preExportDocumentoCbTable.CodFT.Trim().Length > 0, preExportDocumentoCbTable.CodFT, Nothing)
                ' BLOQUEIA_EXPORTACOES, cleared once before this Select, is written here together
                ' with the two columns of this pair. Other columns on the loaded header are not
                ' written.
                If preExportDocumentoCbTable.Save({"Export_FT", "CodFT", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    ' Returning here leaves the export record deleted and the source line already
                    ' saved, while the source header keeps its stored values.
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #19!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_OP"
                preExportDocumentoCbTable.Export_OP = False
                If nowFlag = 0 Then
                    ' Example for OP: with nowFlag 0, a source header CodOP of "3, 8" and a Codigo
                    ' of 8, the list becomes "3". With nowFlag 1 it stays "3, 8", while Export_OP
                    ' is still saved as False.
                    preExportDocumentoCbTable.CodOP = RemoveCodeFromList(preExportDocumentoCbTable.CodOP, CStr(documentoCbTable.Codigo))
                End If
                ' The blank test runs whether or not nowFlag was 0. A CodOP holding only spaces is
                ' therefore written as Nothing even when no code was removed.
                preExportDocumentoCbTable.CodOP = If(preExportDocumentoCbTable.CodOP IsNot Nothing AndAlso preExportDocumentoCbTable.CodOP.Trim().Length > 0, preExportDocumentoCbTable.CodOP, Nothing)
                ' For the OP pair a failed Save reports #20. Success jumps to SKIP and returns
                ' True.
                If preExportDocumentoCbTable.Save({"Export_OP", "CodOP", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #20!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_OPM"
                preExportDocumentoCbTable.Export_OPM = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodOPM = RemoveCodeFromList(preExportDocumentoCbTable.CodOPM, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodOPM = If(preExportDocumentoCbTable.CodOPM IsNot Nothing AndAlso preExportDocumentoCbTable.CodOPM.Trim().Length > 0, preExportDocumentoCbTable.CodOPM, Nothing)
                If preExportDocumentoCbTable.Save({"Export_OPM", "CodOPM", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #21!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_OPNC"
                preExportDocumentoCbTable.Export_OPNC = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodOPNC = RemoveCodeFromList(preExportDocumentoCbTable.CodOPNC, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodOPNC = If(preExportDocumentoCbTable.CodOPNC IsNot Nothing AndAlso preExportDocumentoCbTable.CodOPNC.Trim().Length > 0, preExportDocumentoCbTable.CodOPNC, Nothing)
                If preExportDocumentoCbTable.Save({"Export_OPNC", "CodOPNC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #22!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_OPMT"
                preExportDocumentoCbTable.Export_OPMT = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodOPMT = RemoveCodeFromList(preExportDocumentoCbTable.CodOPMT, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodOPMT = If(preExportDocumentoCbTable.CodOPMT IsNot Nothing AndAlso preExportDocumentoCbTable.CodOPMT.Trim().Length > 0, preExportDocumentoCbTable.CodOPMT, Nothing)
                If preExportDocumentoCbTable.Save({"Export_OPMT", "CodOPMT", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #23!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_GRM"
                preExportDocumentoCbTable.Export_GRM = False
                If nowFlag = 0 Then
                    ' Both type 7 and type 16 reach this case because they share the GRM pair.
                    ' RemoveCodeFromList removes only entries equal to this document's Codigo and
                    ' keeps every other entry in its place.
                    preExportDocumentoCbTable.CodGRM = RemoveCodeFromList(preExportDocumentoCbTable.CodGRM, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodGRM = If(preExportDocumentoCbTable.CodGRM IsNot Nothing AndAlso preExportDocumentoCbTable.CodGRM.Trim().Length > 0, preExportDocumentoCbTable.CodGRM, Nothing)
                If preExportDocumentoCbTable.Save({"Export_GRM", "CodGRM", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #24!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_GT"
                preExportDocumentoCbTable.Export_GT = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodGT = RemoveCodeFromList(preExportDocumentoCbTable.CodGT, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodGT = If(preExportDocumentoCbTable.CodGT IsNot Nothing AndAlso preExportDocumentoCbTable.CodGT.Trim().Length > 0, preExportDocumentoCbTable.CodGT, Nothing)
                If preExportDocumentoCbTable.Save({"Export_GT", "CodGT", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #25!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_GTO"
                preExportDocumentoCbTable.Export_GTO = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodGTO = RemoveCodeFromList(preExportDocumentoCbTable.CodGTO, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodGTO = If(preExportDocumentoCbTable.CodGTO IsNot Nothing AndAlso preExportDocumentoCbTable.CodGTO.Trim().Length > 0, preExportDocumentoCbTable.CodGTO, Nothing)
                If preExportDocumentoCbTable.Save({"Export_GTO", "CodGTO", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #26!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_NTD"
                preExportDocumentoCbTable.Export_NTD = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodNTD = RemoveCodeFromList(preExportDocumentoCbTable.CodNTD, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodNTD = If(preExportDocumentoCbTable.CodNTD IsNot Nothing AndAlso preExportDocumentoCbTable.CodNTD.Trim().Length > 0, preExportDocumentoCbTable.CodNTD, Nothing)
                If preExportDocumentoCbTable.Save({"Export_NTD", "CodNTD", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #27!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_NTC"
                preExportDocumentoCbTable.Export_NTC = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodNTC = RemoveCodeFromList(preExportDocumentoCbTable.CodNTC, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodNTC = If(preExportDocumentoCbTable.CodNTC IsNot Nothing AndAlso preExportDocumentoCbTable.CodNTC.Trim().Length > 0, preExportDocumentoCbTable.CodNTC, Nothing)
                If preExportDocumentoCbTable.Save({"Export_NTC", "CodNTC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #28!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_NTCA"
                preExportDocumentoCbTable.Export_NTCA = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodNTCA = RemoveCodeFromList(preExportDocumentoCbTable.CodNTCA, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodNTCA = If(preExportDocumentoCbTable.CodNTCA IsNot Nothing AndAlso preExportDocumentoCbTable.CodNTCA.Trim().Length > 0, preExportDocumentoCbTable.CodNTCA, Nothing)
                If preExportDocumentoCbTable.Save({"Export_NTCA", "CodNTCA", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #29!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_ORC"
                preExportDocumentoCbTable.Export_ORC = False
                If nowFlag = 0 Then
                    ' CodOrc and CodORC name the same member, because Visual Basic identifiers
                    ' ignore case. The Save list spells the column CodORC.
                    preExportDocumentoCbTable.CodOrc = RemoveCodeFromList(preExportDocumentoCbTable.CodOrc, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodOrc = If(preExportDocumentoCbTable.CodOrc IsNot Nothing AndAlso preExportDocumentoCbTable.CodOrc.Trim().Length > 0, preExportDocumentoCbTable.CodOrc, Nothing)
                If preExportDocumentoCbTable.Save({"Export_ORC", "CodORC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #30!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_VND"
                preExportDocumentoCbTable.Export_VND = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodVND = RemoveCodeFromList(preExportDocumentoCbTable.CodVND, CStr(documentoCbTable.Codigo))
                End If
                ' The VND list, like every other one, is tested after the optional removal.
                ' Example: "24" with nowFlag 0 and a Codigo of 24 becomes an empty string and is
                ' then stored as Nothing.
                preExportDocumentoCbTable.CodVND = If(preExportDocumentoCbTable.CodVND IsNot Nothing AndAlso preExportDocumentoCbTable.CodVND.Trim().Length > 0, preExportDocumentoCbTable.CodVND, Nothing)
                If preExportDocumentoCbTable.Save({"Export_VND", "CodVND", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #31!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_DEV"
                preExportDocumentoCbTable.Export_DEV = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodDEV = RemoveCodeFromList(preExportDocumentoCbTable.CodDEV, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodDEV = If(preExportDocumentoCbTable.CodDEV IsNot Nothing AndAlso preExportDocumentoCbTable.CodDEV.Trim().Length > 0, preExportDocumentoCbTable.CodDEV, Nothing)
                If preExportDocumentoCbTable.Save({"Export_DEV", "CodDEV", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #32!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_EMP"
                preExportDocumentoCbTable.Export_EMP = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodEMP = RemoveCodeFromList(preExportDocumentoCbTable.CodEMP, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodEMP = If(preExportDocumentoCbTable.CodEMP IsNot Nothing AndAlso preExportDocumentoCbTable.CodEMP.Trim().Length > 0, preExportDocumentoCbTable.CodEMP, Nothing)
                If preExportDocumentoCbTable.Save({"Export_EMP", "CodEMP", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #33!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_ENC"
                preExportDocumentoCbTable.Export_ENC = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodENC = RemoveCodeFromList(preExportDocumentoCbTable.CodENC, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodENC = If(preExportDocumentoCbTable.CodENC IsNot Nothing AndAlso preExportDocumentoCbTable.CodENC.Trim().Length > 0, preExportDocumentoCbTable.CodENC, Nothing)
                If preExportDocumentoCbTable.Save({"Export_ENC", "CodENC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #34!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_NC"
                preExportDocumentoCbTable.Export_NC = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.Cod_NC = RemoveCodeFromList(preExportDocumentoCbTable.Cod_NC, CStr(documentoCbTable.Codigo))
                End If
                ' Type 25's list is Cod_NC here too. It is passed to RemoveCodeFromList and saved
                ' under that spelling.
                preExportDocumentoCbTable.Cod_NC = If(preExportDocumentoCbTable.Cod_NC IsNot Nothing AndAlso preExportDocumentoCbTable.Cod_NC.Trim().Length > 0, preExportDocumentoCbTable.Cod_NC, Nothing)
                If preExportDocumentoCbTable.Save({"Export_NC", "Cod_NC", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #35!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Export_FR"
                preExportDocumentoCbTable.Export_FR = False
                If nowFlag = 0 Then
                    preExportDocumentoCbTable.CodFR = RemoveCodeFromList(preExportDocumentoCbTable.CodFR, CStr(documentoCbTable.Codigo))
                End If
                preExportDocumentoCbTable.CodFR = If(preExportDocumentoCbTable.CodFR IsNot Nothing AndAlso preExportDocumentoCbTable.CodFR.Trim().Length > 0, preExportDocumentoCbTable.CodFR, Nothing)
                ' FR is the final case. Every non-empty value that preExportFieldName can hold has
                ' a case in this Select, so each of them ends either at SKIP after a successful
                ' Save or in Return False.
                If preExportDocumentoCbTable.Save({"Export_FR", "CodFR", "BLOQUEIA_EXPORTACOES"}) <> False Then
                    GoTo SKIP
                Else
                    MessageBox.Show("Erro ao gravar estado de exportação do documento de origem #36!", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
        End Select

SKIP:
        ' Reached only after the source header was saved, because every case of the second Select
        ' either jumps to SKIP or returns False.
        Return True

    End Function

    ''' <summary>
    ''' Being Shared, this function works only on its two arguments and needs no form instance. It
    ''' splits codeList on the exact two-character separator ", ", drops every entry whose trimmed
    ''' text equals code, and joins the rest with ", ". Kept entries are not trimmed, so their
    ''' original spacing survives. Example: "12, 15, 18" with "15" gives "12, 18", and "15, 15"
    ''' gives an empty string.
    ''' </summary>
    Friend Shared Function RemoveCodeFromList(ByVal codeList As String, ByVal code As String) As String
        ' A Nothing list is returned as Nothing, not as an empty string. The callers then store
        ' either result as Nothing through their blank test.
        If codeList Is Nothing Then
            Return Nothing
        End If
        ' kept collects the entries to keep, in their original order. It stays empty when every
        ' entry matched.
        Dim kept As New List(Of String)
        ' The separator must be a comma followed by exactly one space. A list written "12,15" is a
        ' single entry that never equals "15", so it comes back unchanged. "12,  15" splits into
        ' "12" and " 15", and Trim makes the second entry match. StringSplitOptions.None keeps
        ' empty entries, so an empty list yields one empty entry.
        For Each entry As String In codeList.Split(New String() {", "}, StringSplitOptions.None)
            ' Only the entry is trimmed, not code, so a code passed with surrounding spaces never
            ' matches. The comparison uses the string <> operator and therefore follows the Option
            ' Compare setting in effect.
            If entry.Trim() <> code Then
                kept.Add(entry)
            End If
        Next
        ' String.Join over an empty array gives an empty string, not Nothing. Example: "15" with
        ' code "15" leaves kept empty and returns an empty string, which the caller turns into
        ' Nothing. "7, , 9" with "9" keeps the empty middle entry and returns "7, ".
        Return String.Join(", ", kept.ToArray())
    End Function


#End Region


End Class
