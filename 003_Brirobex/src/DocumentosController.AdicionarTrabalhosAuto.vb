' Creates the automatic work lines for one document line under an existing work header, and
' returns that header on success or Nothing on any failure. It first requires header, line and box
' fields. "PC" lines pass straight through. "VS" lines get a single CORTE step, and "VD"/"VT"
' lines get four more steps. BUTYL and SILICA quantities come from component and box product
' consumption data. Each work line is saved twice, because its barcode embeds the id that the
' first save produces.
Imports Brirobex.Model

Partial Public Class DocumentosController


#Region " "
#Region " Atrabalhos "

#Region "Adicionar trabalhos auto"

    ''' <summary>
    ''' Any Nothing among the required values returns Nothing before anything is written, so callers
    ''' cannot tell a missing field from a failed save.
    ''' </summary>
    Private Function AdicionarTrabalhosAuto(ByVal documentoCb As Model.DocumentoCbTable, ByVal documentoLn As Model.DocumentoLnTable, documentoWorkCb As Model.DocumentoWorkCbTable) As Model.DocumentoWorkCbTable

        If IsNothing(documentoCb.EntityId) Then Return Nothing
        If IsNothing(documentoCb.EntityId2) Then Return Nothing

        If IsNothing(documentoLn.EntityId) Then Return Nothing
        If IsNothing(documentoLn.Quantidade) Then Return Nothing
        If IsNothing(documentoLn.Area) Then Return Nothing

        If IsNothing(documentoLn.Largura) Then Return Nothing
        If IsNothing(documentoLn.Altura) Then Return Nothing
        If IsNothing(documentoLn.Peso_TL) Then Return Nothing

        ' "VD" needs the CaixaDp box code; "VT" needs both CaixaDp and CaixaTrp.
        If documentoLn.TpProd = "VD" Or documentoLn.TpProd = "VT" Then
            If IsNothing(documentoLn.CaixaDp) Then Return Nothing
        End If
        If documentoLn.TpProd = "VT" Then
            If IsNothing(documentoLn.CaixaTrp) Then Return Nothing
        End If

        If IsNothing(documentoWorkCb) Then
            Return Nothing
        Else
            ' "PC" lines create no work lines and return the header as given.
            If documentoLn.TpProd = "PC" Then
                Return documentoWorkCb
            Else
                ' Any product type other than PC, VS, VD or VT yields Nothing.
                If Not {"VS", "VD", "VT"}.Contains(documentoLn.TpProd) Then
                    Return Nothing
                Else

                    Dim trabalhos() As String = {"CORTE"}

                    Dim itemCaixa, itemCaixaTranspalete As Model.ProdutosTable
                    itemCaixa = Nothing
                    itemCaixaTranspalete = Nothing

                    Dim trabalhosDuplo() As String
                    If {"VD", "VT"}.Contains(documentoLn.TpProd) Then
                        trabalhosDuplo = {"DOBRAGEM", "BUTYL", "SILICA", "MONTAGEM"}
                        ' Grows the array from 1 to 5 and copies the four extra steps from index
                        ' 1, giving CORTE, DOBRAGEM, BUTYL, SILICA, MONTAGEM.
                        Array.Resize(trabalhos, trabalhos.Length + trabalhosDuplo.Length)
                        trabalhosDuplo.CopyTo(trabalhos, trabalhos.Length - trabalhosDuplo.Length)
                    End If

                    If documentoLn.TpProd = "VD" Or documentoLn.TpProd = "VT" Then

                        ' Verificar se temos os dados dos consumos de silica
                        itemCaixa = New Model.ProdutosTable(_modelContext, Nothing, documentoLn.CaixaDp)
                        ' Refresh loads the box product row; if it cannot be loaded, no work lines
                        ' are created.
                        If Not itemCaixa.Refresh Then Return Nothing


                        itemCaixaTranspalete = New Model.ProdutosTable(_modelContext, Nothing, documentoLn.CaixaTrp)
                        If Not itemCaixaTranspalete.Refresh Then Return Nothing

                    End If

                    For Each itemTrabalho As String In trabalhos

                        Dim qantidadeFinal As Double
                        ' CORTE, DOBRAGEM and MONTAGEM always get quantity 1, and so do BUTYL and
                        ' SILICA when MdCalculo is not 1 to 4.
                        qantidadeFinal = Decimal.One

                        ' Verificar se este é um trabalho que varia com o produto
                        Dim itemComponente As Model.ComponentesVidroDuploTable
                        itemComponente = Nothing

                        If itemTrabalho = "BUTYL" Or itemTrabalho = "SILICA" Then

                            ' Verificar se temos os dados dos consumos de butyl de silica

                            itemComponente = New Model.ComponentesVidroDuploTable(_modelContext, Nothing, itemTrabalho)
                            ' The component row is looked up by the work code itself ("BUTYL" or
                            ' "SILICA"). A failed load returns Nothing after earlier steps such as
                            ' CORTE may already be saved.
                            If Not itemComponente.Refresh Then Return Nothing

                            ' Verificar se temos os dados dos consumos
                            If IsNothing(itemComponente.MdCalculo) Then Return Nothing
                            If IsNothing(itemComponente.Quantidade) Then Return Nothing

                            Dim quantidadeLnRef As Double

                            If itemTrabalho = "BUTYL" Then
                                ' BUTYL takes its rate from the component. SILICA ignores the
                                ' component's Quantidade, which is still required above, and uses
                                ' the box consumption, treating a missing value as 0.
                                quantidadeLnRef = itemComponente.Quantidade
                            ElseIf itemTrabalho = "SILICA" Then
                                quantidadeLnRef = If(IsNothing(itemCaixa.Cons_Silica), 0D, itemCaixa.Cons_Silica)

                                If documentoLn.TpProd = "VT" Then
                                    ' For "VT" the second box's silica consumption is added, e.g.
                                    ' 0.2 + 0.15 = 0.35.
                                    quantidadeLnRef = quantidadeLnRef + If(IsNothing(itemCaixaTranspalete.Cons_Silica), 0D, itemCaixaTranspalete.Cons_Silica)
                                End If

                            End If

                            Dim palete As Integer
                            palete = 1
                            ' The doubling for "VT" only affects calculation mode 4.
                            If documentoLn.TpProd = "VT" Then
                                palete = 2
                            End If

                            Select Case itemComponente.MdCalculo
                                Case 1 ' Peso Por Metro
                                    ' Each product is converted to Decimal and rounded to 3
                                    ' places, halves away from zero.
                                    qantidadeFinal = Math.Round(CDec(quantidadeLnRef * documentoLn.Peso_TL), 3, MidpointRounding.AwayFromZero)
                                Case 2 ' Un Por Metro
                                    qantidadeFinal = Math.Round(CDec(quantidadeLnRef * documentoLn.Quantidade), 3, MidpointRounding.AwayFromZero)
                                Case 3 ' Metro Por M2
                                    qantidadeFinal = Math.Round(CDec(quantidadeLnRef * documentoLn.Area), 3, MidpointRounding.AwayFromZero)
                                Case 4 ' Kg per Metro Linear
                                    ' Perimeter-based mode rounded to 4 places. For example, with
                                    ' Largura 1000, Altura 500, Quantidade 2, rate 0.5 on "VT":
                                    ' 2*1500/1000 = 3, times 2 = 6, /1000 = 0.006, times 2*0.5
                                    ' gives 0.006.
                                    qantidadeFinal = Math.Round(CDec(palete * quantidadeLnRef * ((((2 * (documentoLn.Largura + documentoLn.Altura)) / 1000) * documentoLn.Quantidade) / 1000)), 4, MidpointRounding.AwayFromZero)
                                Case Else
                            End Select
                        End If

                        ' Criar Linha de Trabalho
                        Dim documentoWorkLn As New Model.DocumentoWorkLnTable(_modelContext, Nothing, Nothing)
                        documentoWorkLn.Init()
                        documentoWorkLn.CodigoCB = CInt(documentoWorkCb.EntityId)
                        documentoWorkLn.Codwork = itemTrabalho
                        documentoWorkLn.Quantidade = qantidadeFinal
                        documentoWorkLn.CodLinhaDocumento = documentoLn.EntityId
                        documentoWorkLn.Valor = 0D
                        documentoWorkLn.Preco = 0D
                        ' BUTYL and SILICA start ready with an empty Cod_Lote, while the other
                        ' steps start not ready with Cod_Lote Nothing.
                        documentoWorkLn.Pronto = (itemTrabalho = "BUTYL" Or itemTrabalho = "SILICA")
                        documentoWorkLn.Executing = False
                        documentoWorkLn.Cod_Lote = If(itemTrabalho = "BUTYL" Or itemTrabalho = "SILICA", "", Nothing)

                        ' The first save is what assigns EntityId, which the barcode needs.
                        If documentoWorkLn.Save(Nothing) = False Then Return Nothing

                        ' For EntityId 57 and CORTE this gives "*W-1-57-CORTE*".
                        documentoWorkLn.CodBarras = "*W-1-" & documentoWorkLn.EntityId & "-" & documentoWorkLn.Codwork & "*"

                        ' A failure here returns Nothing, but lines saved in earlier iterations
                        ' and this line's first save remain stored.
                        If documentoWorkLn.Save(Nothing) = False Then Return Nothing

                    Next

                    Return documentoWorkCb

                End If
            End If
        End If


        Return Nothing

    End Function

#End Region


#End Region
#End Region

End Class
