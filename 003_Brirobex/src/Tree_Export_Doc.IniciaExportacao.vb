' Exports the selected source documents into a destination document type, either by handing the
' whole job to a grouping routine or by processing each source document in turn. SetupExport must
' succeed first, because the map of documents to lines, the export mode, the origin and
' destination type codes and the new document reference used below are read after it runs. In
' per-document mode, each key goes through header export, line export, B-document export, barcode
' update and origin marking. The "EXPORTA" mode adds a further set of state and reference updates.
' Each step either logs or stops at once with a message and icon for the caller.
Imports Brirobex.Model

Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Variables & Properties"

#End Region

#Region "Agrupar Documentos"

    ''' <summary>
    ''' Returns 0 when setup fails and the grouping routine's result in "AGRUPA" mode. Otherwise it
    ''' returns -1 or a non-positive header result on failure, and 1 once every key is done. A
    ''' failure part-way through returns at once, and this method does not undo keys already
    ''' processed.
    ''' </summary>
    Private Function Inicia_Exportacao( _
        groupDocumentsAnswer As Boolean, _
        docBOnlySomeLinesExportAnswer As Boolean, _
        supplierDocumentCodeAnswer As String, _
        supplierDocumentDateAnswer As String, _
        finishDocumentAnswer As Boolean, _
        Optional ByRef message As String = "", _
        Optional ByRef messageIcon As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.None _
    ) As Integer

        Dim vstockArmazem1 As Int16 = 0
        Dim vstockArmazem As Int16 = 0
        ' Both stock variables start at 0 and are handed to SetupExport with the answers; when it
        ' reports false, the caller gets 0 and whatever message it left.
        If Not SetupExport(message, messageIcon, groupDocumentsAnswer, docBOnlySomeLinesExportAnswer, supplierDocumentCodeAnswer, supplierDocumentDateAnswer, finishDocumentAnswer, vstockArmazem1, vstockArmazem) Then
            Return 0
        End If

        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Docs. Agrupados : " & String.Join(",", _dataToExport.Keys.ToArray()))

        ' In "AGRUPA" mode the grouping routine does everything; an exception it reports becomes
        ' an error message, but its own result is still returned.
        If _tpExportacao = "AGRUPA" Then
            Dim ex As Exception = Nothing
            Dim result = AgrupaDocs(ex)
            If Not IsNothing(ex) Then
                message = ex.Message
                messageIcon = MessageBoxIcon.Error
            End If
            Return result
        Else
            Dim _num_doc As String = String.Empty

            ' Contador de linhas
            Dim i_linhas As Integer = 0

            _dataExported = New List(Of String)()

            ' LOOP PELOS DOCS. DE DESTINO DO CABELHA
            For Each docKey In _dataToExport.Keys

                Dim linhas As String

                ' Exporta cabeçalho apenas para o 1º. documento agrupado
                If Not groupDocumentsAnswer Or (groupDocumentsAnswer And docKey Is _dataToExport.Keys.First) Then
                    Dim result = Exporta_Documento_CB(docKey, _tpDocDestino, supplierDocumentCodeAnswer, supplierDocumentDateAnswer, message, messageIcon)
                    ' A header result of 0 or below stops the whole export and is passed back
                    ' unchanged.
                    If result <= 0 Then
                        Return result
                    End If
                End If

                ' Exporta linhas do documento
                linhas = String.Join(",", _dataToExport(docKey).ConvertAll(Of String)(Function(l) l.ToString()).ToArray())

                ' linhas is the comma-joined text of this key's line entries, so a list holding 3
                ' and 7 becomes "3,7"; the same text is later saved with the export record and
                ' logged. The same counter variable is passed for every key.
                If Not Exporta_Linhas(docKey, linhas, i_linhas, message, messageIcon) Then
                    Return -1
                End If

                Dim cbId As Object = GetDocumentoCbId(docKey)

                ' A header id of zero or below is treated as an error and stops the export.
                If cbId <= 0 Then
                    message = "Erro ao obter ID de documento!"
                    messageIcon = MessageBoxIcon.Error
                    Return -1
                End If

                If _tpExportacao = "EXPORTA" Then
                    If Not ExportaDocumentoB(cbId, _codDocAuto) Then
                        message = "Erro ao exportar orçamento B!"
                        messageIcon = MessageBoxIcon.Error
                        Return -1
                    End If
                ElseIf _tpExportacao = "COPIA" Then
                    ' "COPIA" also exports the B document, but on failure returns -1 without
                    ' setting a message.
                    If Not ExportaDocumentoB(cbId, _codDocAuto) Then
                        Return -1
                    End If
                End If

                ' Only "EXPORTA" records the link between the source key, the new document and its
                ' lines.
                If _tpExportacao = "EXPORTA" Then
                    If Not DocumentosController.SaveDocumentExport(_modelContext, docKey, _novoDocumento, linhas) Then Return -1
                End If

                If Not Actualiza_CodBarras_Linha(_codDocAuto) Then
                    message = "Erro ao actualizar código de barras de linhas de documento!"
                    messageIcon = MessageBoxIcon.Error
                    Return -1
                End If

                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Docs. " & docKey & " - Linhas : " & linhas)

                ' Only these origin type codes are marked as issued; any other origin is left as
                ' it is.
                Select Case _tpDocOrigem
                    Case 3, 4, 5, 6, 7, 8, 9, 16, 22, 23
                        If Not Marcar_Documentos_Emitidos(docKey) Then
                            message = "Erro ao marcar documento pronto!"
                            messageIcon = MessageBoxIcon.Error
                            Return -1
                        End If
                    Case Else
                        ' Do nothing
                End Select

                If _tpExportacao = "EXPORTA" Then

                    ' When the finish answer is set, these destination types have the header for
                    ' this key marked as ready.
                    Select Case _tpDocDestino
                        Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 19, 45

                            If finishDocumentAnswer Then
                                If Not Ordem_Set_Pronta(GetDocumentoCbId(docKey)) Then
                                    message = "Erro ao marcar documento pronto!"
                                    messageIcon = MessageBoxIcon.Error
                                    Return -1
                                End If
                            End If

                        Case Else
                            'nothing..
                    End Select

                    ' For client document types, the key is passed with a leading ", " to update
                    ' the origin code tied to the new document.
                    If DocumentoCbTable.TipoDocumentosCliente.Contains(_tpDocDestino) Then
                        If Not Actualiza_CodOrigem_Agrupado(", " & docKey, _novoDocumento) Then
                            message = "Erro ao actualizar codigo de documento (agrupado)!"
                            messageIcon = MessageBoxIcon.Error
                            Return -1
                        End If
                    End If

                    ' Se agrupado
                    If groupDocumentsAnswer Then
                        If Not Actualiza_Requisicao_Observacoes(docKey, _novoDocumento) Then
                            message = "Erro atualizar requisição / observações de documentos!"
                            messageIcon = MessageBoxIcon.Error
                            Return -1
                        End If
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Docs. " & docKey & " - Linhas : " & linhas)

                        If DocumentoCbTable.TipoDocumentosCliente.Contains(_tpDocDestino) Then
                            If Not Set_All_Linhas_Prontas(GetDocumentoCbId(docKey)) Then
                                message = "Erro ao marcar linhas de documento prontas!"
                                messageIcon = MessageBoxIcon.Error
                                Return -1
                            End If
                        End If
                    End If

                    ' For origin type 12, a count of -1 means the lookup failed; once no "ORC"
                    ' lines remain unexported for this key, the quote's state is set to accepted.
                    If _tpDocOrigem = 12 Then
                        ' Se ja não restam linhas para exportar, altera estado do orçamento
                        Dim countLines As Object = GetDocumentUnexportedLinesCount(docKey, New String() {"ORC"})
                        If countLines = -1 Then
                            message = "Erro contar número de linhas por exportar do documento!"
                            messageIcon = MessageBoxIcon.Error
                            Return -1
                        End If
                        If countLines = 0 Then
                            If Not EstOrcamentoAceiteUpdate(docKey) Then
                                message = "Erro ao marcar estado de orçamento para Aceite!"
                                messageIcon = MessageBoxIcon.Error
                                Return -1
                            End If
                        End If
                    End If
                End If

            Next

            ' Reached only when every key passed every step.
            Return 1
        End If
    End Function

#End Region

End Class
