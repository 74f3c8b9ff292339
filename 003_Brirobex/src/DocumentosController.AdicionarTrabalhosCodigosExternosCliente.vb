' Validates a document header, a document line and a set of client external-code lines, then turns
' each external-code line into a saved work record linked to the document line. The glass number
' of each external line picks which of three work-line tables receives the record. Each record is
' saved once to get its id, given a barcode built from that id, has its quantity recomputed from
' the transformation's calculation mode, and is saved again. Edge transformations also copy edge
' counts and default millimetre values into the returned info object. Validation failures return
' that object with ErrorMessage set, a failed save returns Nothing, and reaching the end sets
' IsSuccess.
Imports Brirobex.Tools
Imports Brirobex.Model
Imports System.Transactions
Imports System.Data.Linq.SqlClient
Imports System.Dynamic


Partial Public Class DocumentosController

#Region "Efeitos de Trabalho - Adicionar"

    ''' <summary>
    ''' Returns an info object rather than throwing, so callers must check Nothing first, then
    ''' IsSuccess or ErrorMessage. The dictionary keys are not read here; only its values are
    ''' processed, in enumeration order.
    ''' </summary>
    Private Function AdicionarTrabalhosCodigosExternosCliente(cliente As ClientesTable,
                                                              documentoCb As DocumentoCbTable,
                                                              documentoLn As DocumentoLnTable,
                                                              documentoWorkCb As DocumentoWorkCbTable,
                                                              codigoExternoClienteCb As CodigosExternosClienteCbTable,
                                                               codigosExternosClienteLnList As Dictionary(Of String, CodigosExternosClienteLnTable)) As DocumentoWorkLnVidroInfo

        ' The same result instance is reused for every external line, so edge fields written for a
        ' later line overwrite those of an earlier one.
        Dim result As New DocumentoWorkLnVidroInfo

        If IsNothing(documentoCb.EntityId) Then
            result.ErrorMessage = "Erro ao obter cabeçalho de documento para adicionar trabalho!"
            Return result
        End If

        If IsNothing(documentoCb.EntityId2) Then
            result.ErrorMessage = "Erro ao obter cabeçalho de documento (2) para adicionar trabalho!"
            Return result
        End If

        ' A negative manual price is rejected here, before the loop. A missing manual price is
        ' only rejected inside the loop, so an empty dictionary still succeeds.
        If Not IsNothing(codigoExternoClienteCb.Preco_Manual) AndAlso codigoExternoClienteCb.Preco_Manual < 0 Then
            result.ErrorMessage = "Erro ao adicionar trabalho: preço não pode ser negativo!"
            Return result
        End If

        If IsNothing(documentoWorkCb) Then
            result.ErrorMessage = "Erro ao obter cabeçalho de trabalhos de documento para adicionar trabalho!"
            Return result
        End If

        ' Validation runs per line, so if a later line fails, the records for earlier lines have
        ' already been saved by then.
        For Each codigoExternoClienteLn In codigosExternosClienteLnList.Values

            If IsNothing(codigoExternoClienteLn.NVidro) Then
                result.ErrorMessage = "Erro ao adicionar trabalho. Não foi possível obter o número de vidro!"
                Return result
            End If

            If IsNothing(codigoExternoClienteLn.Quant) Then
                result.ErrorMessage = "Erro ao adicionar trabalho. Não foi possível obter quantidade!"
                Return result
            End If

            If codigoExternoClienteLn.Quant < 0 Then
                result.ErrorMessage = "Erro ao adicionar trabalho: quantidade não pode ser negativa!"
                Return result
            End If

            ' A "VS" line with "PRFD" gets its own message. Any other "PRFD" line is caught by the
            ' next check, so profile codes never reach the insert code.
            If documentoLn.TpProd = "VS" And codigoExternoClienteLn.Cod_Work = "PRFD" Then
                result.ErrorMessage = "Erro ao adicionar trabalho: não pode aplicar perfil a um vidro simples!"
                Return result
            End If

            If codigoExternoClienteLn.Cod_Work = "PRFD" Then
                result.ErrorMessage = "Erro ao adicionar trabalho: não pode aplicar perfil através de códigos externos!"
                Return result
            End If

            ' This header-level check sits inside the loop and fires on the first line when the
            ' manual price is missing.
            If IsNothing(codigoExternoClienteCb.Preco_Manual) Then
                result.ErrorMessage = "Erro ao adicionar trabalho: não pode aplicar preço automático através de códigos externos!"
                Return result
            End If

            ' All three are reset to Nothing on each pass. Only the one matching the glass number
            ' is created, and the zero-quantity block below relies on the same branch choice.
            Dim newTransformacaoCb As NewTransformCbTable = Nothing
            Dim documentoWorkLn As DocumentoWorkLnTable = Nothing
            Dim documentoWorkLn2 As DocumentoWorkLn2Table = Nothing
            Dim documentoWorkLn3 As DocumentoWorkLn3Table = Nothing

            ' Glass number 2 goes to the second table and 3 to the third. Any other value, such as
            ' 1, goes to the default table.
            Select Case codigoExternoClienteLn.NVidro
                Case 2
                    documentoWorkLn2 = New DocumentoWorkLn2Table(_modelContext)
                    documentoWorkLn2.Init()
                    documentoWorkLn2.CodigoCB = CInt(documentoWorkCb.EntityId)
                    documentoWorkLn2.Codwork = codigoExternoClienteLn.Cod_Work
                    documentoWorkLn2.Quantidade = codigoExternoClienteLn.Quant
                    documentoWorkLn2.Valor = 0
                    documentoWorkLn2.CodLinhaDocumento = documentoLn.EntityId
                    documentoWorkLn2.CodBarras = ""
                    documentoWorkLn2.Preco = 0
                    ' The first save is needed to obtain EntityId, which the barcode below embeds.
                    ' Valor and Preco start at 0, and CodBarras is blank until then.
                    If documentoWorkLn2.Save() = False Then
                        Return Nothing
                    Else
                        ' The barcode format is "*W-" glass number "-" id "-" work code "*". For
                        ' example, glass 2, id 57 and code "BIS" give "*W-2-57-BIS*".
                        documentoWorkLn2.CodBarras = "*W-" & codigoExternoClienteLn.NVidro & "-" & documentoWorkLn2.EntityId & "-" & documentoWorkLn2.Codwork & "*"

                        newTransformacaoCb = cliente.GetNewTransformacaoCbFromDocumentoWorkLn2(documentoWorkLn2)

                        ' Mode 3 replaces the quantity with the line area rounded to 3 decimals.
                        ' Mode 4 uses 2*(Largura+Altura)/1000 rounded to 2 decimals, so 1000 and
                        ' 500 give 3. Any other mode keeps the quantity from the external line.
                        Select Case newTransformacaoCb.MdCalculo

                            Case 3

                                documentoWorkLn2.Quantidade = Math.Round(CDbl(documentoLn.Area), 3, MidpointRounding.AwayFromZero)

                            Case 4

                                documentoWorkLn2.Quantidade = Math.Round(CDbl(2 * (documentoLn.Largura + documentoLn.Altura)) / 1000, 2, MidpointRounding.AwayFromZero)

                        End Select

                        ' The second save persists both the barcode and any recomputed quantity.
                        If documentoWorkLn2.Save() = False Then
                            Return Nothing
                        End If
                    End If
                Case 3
                    documentoWorkLn3 = New DocumentoWorkLn3Table(_modelContext)
                    documentoWorkLn3.Init()
                    documentoWorkLn3.CodigoCB = CInt(documentoWorkCb.EntityId)
                    documentoWorkLn3.Codwork = codigoExternoClienteLn.Cod_Work
                    documentoWorkLn3.Quantidade = codigoExternoClienteLn.Quant
                    documentoWorkLn3.Valor = 0
                    documentoWorkLn3.CodLinhaDocumento = documentoLn.EntityId
                    documentoWorkLn3.CodBarras = ""
                    documentoWorkLn3.Preco = 0
                    If documentoWorkLn3.Save() = False Then
                        Return Nothing
                    Else
                        documentoWorkLn3.CodBarras = "*W-" & codigoExternoClienteLn.NVidro & "-" & documentoWorkLn3.EntityId & "-" & documentoWorkLn3.Codwork & "*"

                        newTransformacaoCb = cliente.GetNewTransformacaoCbFromDocumentoWorkLn3(documentoWorkLn3)

                        Select Case newTransformacaoCb.MdCalculo

                            Case 3

                                documentoWorkLn3.Quantidade = Math.Round(CDbl(documentoLn.Area), 3, MidpointRounding.AwayFromZero)

                            Case 4

                                documentoWorkLn3.Quantidade = Math.Round(CDbl(2 * (documentoLn.Largura + documentoLn.Altura)) / 1000, 2, MidpointRounding.AwayFromZero)

                        End Select

                        If documentoWorkLn3.Save() = False Then
                            Return Nothing
                        End If
                    End If
                Case Else
                    ' The default branch mirrors the two branches above, step for step, but writes
                    ' to the primary work-line table.
                    documentoWorkLn = New DocumentoWorkLnTable(_modelContext)
                    documentoWorkLn.Init()
                    documentoWorkLn.CodigoCB = CInt(documentoWorkCb.EntityId)
                    documentoWorkLn.Codwork = codigoExternoClienteLn.Cod_Work
                    documentoWorkLn.Quantidade = codigoExternoClienteLn.Quant
                    documentoWorkLn.Valor = 0
                    documentoWorkLn.CodLinhaDocumento = documentoLn.EntityId
                    documentoWorkLn.CodBarras = ""
                    documentoWorkLn.Preco = 0
                    If documentoWorkLn.Save() = False Then
                        Return Nothing
                    Else
                        documentoWorkLn.CodBarras = "*W-" & codigoExternoClienteLn.NVidro & "-" & documentoWorkLn.EntityId & "-" & documentoWorkLn.Codwork & "*"

                        newTransformacaoCb = cliente.GetNewTransformacaoCbFromDocumentoWorkLn(documentoWorkLn)

                        Select Case newTransformacaoCb.MdCalculo

                            Case 3

                                documentoWorkLn.Quantidade = Math.Round(CDbl(documentoLn.Area), 3, MidpointRounding.AwayFromZero)

                            Case 4

                                documentoWorkLn.Quantidade = Math.Round(CDbl(2 * (documentoLn.Largura + documentoLn.Altura)) / 1000, 2, MidpointRounding.AwayFromZero)

                        End Select

                        If documentoWorkLn.Save() = False Then
                            Return Nothing
                        End If
                    End If

            End Select

            ' Only edge ("Aresta") transformations touch the edge fields of the result, and NLarg
            ' and NAlt are copied as given.
            If newTransformacaoCb.TipoTR = "Aresta" Then
                result.NArestasLarg = codigoExternoClienteLn.NLarg
                result.NArestasAlt = codigoExternoClienteLn.NAlt

                ' When the transformation has default edges, each missing millimetre value becomes
                ' 0. Without defaults, all three are set to 0.
                If newTransformacaoCb.HasArestasOmissao = True Then
                    result.HasArestasOmissao = True

                    If Not IsNothing(newTransformacaoCb.ArestaMM) Then
                        result.ArestaMM = newTransformacaoCb.ArestaMM
                    Else
                        result.ArestaMM = 0
                    End If

                    If Not IsNothing(newTransformacaoCb.ArestaMM_2) Then
                        result.ArestaMM_2 = newTransformacaoCb.ArestaMM_2
                    Else
                        result.ArestaMM_2 = 0
                    End If

                    If Not IsNothing(newTransformacaoCb.ArestaMM_3) Then
                        result.ArestaMM_3 = newTransformacaoCb.ArestaMM_3
                    Else
                        result.ArestaMM_3 = 0
                    End If
                Else
                    result.HasArestasOmissao = False
                    result.ArestaMM = 0
                    result.ArestaMM_2 = 0
                    result.ArestaMM_3 = 0
                End If

                ' An external quantity of 0 forces the saved quantity back to 0, even if mode 3 or
                ' 4 had replaced it with area or perimeter. It then clears the millimetre values
                ' just set, but leaves HasArestasOmissao and the edge counts unchanged.
                If codigoExternoClienteLn.Quant = 0 Then
                    Select Case codigoExternoClienteLn.NVidro
                        Case 2
                            documentoWorkLn2.Quantidade = 0
                            If documentoWorkLn2.Save() = False Then
                                Return Nothing
                            End If
                        Case 3
                            documentoWorkLn3.Quantidade = 0
                            If documentoWorkLn3.Save() = False Then
                                Return Nothing
                            End If
                        Case Else
                            documentoWorkLn.Quantidade = 0
                            If documentoWorkLn.Save() = False Then
                                Return Nothing
                            End If
                    End Select

                    If newTransformacaoCb.TipoTR = "Aresta" Then
                        result.ArestaMM = 0
                        result.ArestaMM_2 = 0
                        result.ArestaMM_3 = 0
                    End If
                End If
            End If


        Next

        ' Reached only when every line passed validation and every save succeeded. With no lines,
        ' the result keeps its default field values apart from this flag.
        result.IsSuccess = True

        Return result

    End Function

#End Region

End Class
