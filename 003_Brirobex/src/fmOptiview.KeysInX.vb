Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.OleDb
Imports System.Math
Imports System.Windows.Forms.ListViewItem
Imports Brirobex.Advanced
Imports System.Data.SqlClient

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

#Region "Variables"

    '----- optimization information

#End Region

#Region "Methods"

    ''' <summary>
    ''' Returns a Collection of Integer cut positions in the order Find_Next_X yields them, reversed
    ''' when Is_Left_Machine is False so the scan follows the cutting direction.
    ''' </summary>
    Private Function X_In_Sheet(Sheet As FensaRia.SheetInfo)
        Dim X_Collection As New Collection
        Dim Current_X As Integer = 0
        Dim Increment As Integer = 0
        Dim Sheet_Lado As FensaRia.SheetInfo()
        Dim Rotacionar As Boolean


        '--- verifica se a chapa vai ser rotacionada, pois o sentido da análise por X tem que ser feita de acordo com o sentido do corte.
        Rotacionar = Is_Left_Machine(Sheet)
        ' Two slots are created but only slot 0 is filled, so slot 1 stays Nothing.
        ReDim Sheet_Lado(1)
        Sheet_Lado(0) = Sheet


        '--- procura pecas +
        While Current_X <> -1
            ' -1 ends the scan and is never added to the collection.
            Current_X = Find_Next_X(Current_X, Sheet_Lado, Increment)
            If Current_X <> -1 Then
                Call X_Collection.Add(Current_X)
            End If
        End While

        '------ inverter collection de forma decrescente
        If Rotacionar = False Then
            Dim New_Collection As Collection
            New_Collection = New Collection
            ' Collection is 1-based. Walking Count down to 1 reverses it, e.g. 100, 250, 400
            ' becomes 400, 250, 100.
            For i = X_Collection.Count To 1 Step -1
                Call New_Collection.Add(X_Collection.Item(i))
            Next
            X_Collection = New_Collection
        End If
        Return (X_Collection)
    End Function

    Private Function Keys_In_X(ByVal Sheet As FensaRia.SheetInfo, ByVal X_Collection As Collection)
        Dim Current_X As Integer
        Dim Piece_count As Integer
        Dim Key_Collection As Collection
        Key_Collection = New Collection()
        Dim Last_X As Integer = 0
        ' A piece belongs to the first X, in collection order, whose window (Last_X, Current_X]
        ' holds its Bx. With X list 300, 700, Bx 250 goes to 300 and Bx 500 to 700. Pieces with Bx
        ' <= 0 are never counted.
        For Each Current_X In X_Collection
            '--- para cada x (inicial), verifica quais as pecas presentes e se esta rotina
            ' tem que percorrer da esquerda para a direita ou vice-versa.
            For Piece_count = 0 To Sheet.getNoPieces - 1
                '--- conjunto de peças
                If Sheet.getUsed(Piece_count).getBx <= Current_X And Sheet.getUsed(Piece_count).getBx > Last_X Then
                    '--- combinacao de Pedido / Item
                    Dim InfoVidro_1 = Sheet.getUsed(Piece_count).getExternalID
                    Dim Pedido_1 As String = inf_vidros(InfoVidro_1).CodOP
                    Dim CodLinha As String = inf_vidros(InfoVidro_1).CodLinha
                    ' The group key is "CodOP/CodLinha". getExternalID must be a valid index into
                    ' inf_vidros.
                    Dim Item_1 As String = Pedido_1 & "/" & CodLinha
                    '--- se for (novo) niver identifica para adicionar
                    If Key_Collection.Contains(Current_X.ToString) = False Then
                        '--- se for (novo) niver identifica para adicionar
                        Dim KeyX_Collection As Collection = New Collection()
                        KeyX_Collection.Add(Item_1)
                        ' Only X values with at least one piece get an entry, so callers must
                        ' check Contains before Item. The X is stored as a string key, the same
                        ' form Pieces_In_Key_X and the sort use.
                        Key_Collection.Add(KeyX_Collection, Current_X.ToString)
                    Else
                        '--- verifica se ponto já consta do niver
                        Dim Consta As Boolean = False
                        ' The inner items are unkeyed, so duplicates are found by a linear scan.
                        ' Groups keep first-seen order by piece index.
                        For Each Item_1_1 As String In Key_Collection.Item(Current_X.ToString)
                            If Item_1_1 = Item_1 Then
                                Consta = True
                                Exit For
                            End If
                        Next
                        If Consta = False Then
                            '--- se não constar no niver já conhecido adiciona
                            Key_Collection.Item(Current_X.ToString).Add(Item_1)
                        End If
                    End If
                End If
            Next

            Last_X = Current_X
        Next
        Return (Key_Collection)
    End Function

    Private Function Pieces_In_Key_X(ByVal Sheet As FensaRia.SheetInfo, ByVal X_Collection As Collection, ByVal Keys_In_X_Collection As Collection)
        Dim Current_X As String
        Dim Piece_count As Integer
        Dim Pieces_In_Key As Collection
        Pieces_In_Key = New Collection
        Dim Last_X As Integer = 0
        ' Declaring Current_X as String turns each X into the same string key used by Keys_In_X.
        ' The getBx comparisons convert it back to a number.
        For Each Current_X In X_Collection
            '--- para cada x (inicial), verifica quais as pecas presentes e se esta rotina
            ' tem que percorrer da esquerda para a direita ou vice-versa.
            For Piece_count = 0 To Sheet.getNoPieces - 1
                '--- conjunto de peças
                If Sheet.getUsed(Piece_count).getBx <= Current_X And Sheet.getUsed(Piece_count).getBx > Last_X Then
                    '--- combinacao de Pedido / Item
                    Dim InfoVidro_1 = Sheet.getUsed(Piece_count).getExternalID
                    Dim Pedido_1 As String = inf_vidros(InfoVidro_1).CodOP
                    Dim CodLinha As String = inf_vidros(InfoVidro_1).CodLinha
                    Dim Item_1 As String = Pedido_1 & "/" & CodLinha
                    '--- se for (novo) niver identifica para adicionar
                    If Pieces_In_Key.Contains(Current_X) = False Then
                        '--- se for (novo) niver identifica para adicionar
                        Dim Collection_1 As Collection = New Collection()
                        Dim Collection_2 As Collection = New Collection()
                        Collection_2.Add(Sheet.getUsed(Piece_count))
                        ' Groups are keyed by "CodOP/CodLinha" so Contains and Item can find them.
                        ' Pieces are appended in piece-index order.
                        Collection_1.Add(Collection_2, Item_1)
                        Pieces_In_Key.Add(Collection_1, Current_X)
                    Else
                        '--- verifica se ponto já consta do niver
                        If Not Pieces_In_Key.Item(Current_X).Contains(Item_1) Then
                            Dim Collection_3 As New Collection()
                            Collection_3.Add(Sheet.getUsed(Piece_count))
                            Pieces_In_Key.Item(Current_X).Add(Collection_3, Item_1)
                        Else
                            '--- adiciona peça ao niver com mesma combinação de Pedido / Item
                            Pieces_In_Key.Item(Current_X).Item(Item_1).Add(Sheet.getUsed(Piece_count))
                        End If
                    End If
                End If
            Next

            ' The string is converted back to Integer for the next window.
            Last_X = Current_X
        Next
        Return (Pieces_In_Key)
    End Function

    Private Function Sort_Pieces_In_Key_X(ByVal X_Collection As Collection, ByVal Keys_In_X_Collection As Collection, ByVal Pieces_In_Key_X_Collection As Collection)
        '--- Este algoritmo deve reorganizar os blocos de conjuntos de vidro verificando os casos em que as peças ficaram abaixo de outras respeitando as zonas de 65mm, 
        ' como exposto abaixo:
        ' 65 _____
        ' 45 |___| |____
        ' 10 |______|___|
        ' onde o corte fica do lado esquerdo e y=10 é o mais próximo. Este algoritmo se repete até não encontrar mais nenhuma movimentação a ser realizar 
        ' dentro de cada niver.
        Dim Sorted_Pieces_In_Key As Collection
        Sorted_Pieces_In_Key = New Collection
        '--- para cada x, há um ou mais niver
        For Each Current_X As String In X_Collection
            ' Ref. Elaboracao_Plano_Do_Corte Macro_1 Etapa 1
            If Keys_In_X_Collection.Contains(Current_X) = True Then
                '   Macro_2() Sort 1(Pedaço)
                For Each Current_Key As String In Keys_In_X_Collection.Item(Current_X)
                    '--- conjunto de itens (pedido / item) de um x (ajuste 1306: para estar em acordo com o Macro_1)
                    '   Macro_2() Sort 1(Conjunto)
                    Dim Conjunto_Pecas As New Collection

                    ' Ref. Elaboracao_Plano_Do_Corte Macro_2 Etapa 4 Checa_Casa_Contrária_e_Corrige
                    While Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Count > 0
                        ' Macro_2() Sort 2(Peça)
                        Dim Tz_Temp As Integer = 65500
                        ' 65500 is the starting minimum. A piece is picked in a pass only if its
                        ' Ty and Tx do not exceed it.
                        Dim Tx_Temp As Integer = 65500
                        Dim oCount As Integer
                        For oCount = 1 To Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Count

                            '   Se algum dos pontos tocar a casa contrária executar o ajuste
                            If Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(oCount).getTy < Tz_Temp Then
                                ' Whatever the block comment above describes, the ordering applied
                                ' here is ascending Ty, then ascending Tx among equal Ty. For
                                ' pieces (Ty,Tx) A(10,300), B(45,100), C(10,50), the result is C,
                                ' A, B.
                                Tz_Temp = Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(oCount).getTy
                            End If

                        Next
                        ' Ref. Elaboracao_Plano_Do_Corte Macro_2 Etapa 3
                        '   Anota as posições do ponto de referencia de cada vidro nos eixos X e Y
                        ' Refatorando processo de checagem e ajuste
                        For pointCount As Integer = 1 To Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Count

                            If Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(pointCount).getTy = Tz_Temp Then

                                ' Ref. Elaboracao_Plano_Do_Corte Macro_2 Etapa 3
                                '   Anota as posições do ponto de referencia de cada vidro nos eixos X e Y ponto por ponto visando identificar o ponto de menor X que fica no z inferior 
                                '   ATENÇÃO ESTE PONTO CORRESPONDE AO Z INFERIOR (FUNDO) DE UMA PEÇA DE MENOR X        
                                If Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(pointCount).getTx < Tx_Temp Then
                                    Tx_Temp = Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(pointCount).getTx
                                End If

                            End If

                        Next

                        For pointCount As Integer = 1 To Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Count

                            '   Caso o ponto c esteja dentro de 65mm de Z daquele ponto de mesmo Z posicionado mais externamente identificado na rotina anterior: {Corre(X)}
                            If (Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(pointCount).getTy = Tz_Temp) And (Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(pointCount).getTx = Tx_Temp) Then
                                '   Ref. Elaboracao_Plano_Do_Corte Macro_2 Etapa 6 Move_Ponto Coloca Último Ponto ....
                                Conjunto_Pecas.Add(Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Item(pointCount))
                                ' Remove shifts the later indices down, and the For bound was
                                ' fixed at entry. Leaving the loop after one removal keeps the
                                ' index within the collection and moves exactly one piece per
                                ' pass.
                                Pieces_In_Key_X_Collection.Item(Current_X).Item(Current_Key).Remove(pointCount)
                                Exit For
                            End If


                        Next
                    End While

                    ' A Collection item cannot be replaced in place, so the group is removed and
                    ' re-added under the same key. Each key goes to the end in Keys_In_X order, so
                    ' once all keys at this X are done the group order matches the original.
                    Pieces_In_Key_X_Collection.Item(Current_X).Remove(Current_Key)
                    Pieces_In_Key_X_Collection.Item(Current_X).Add(Conjunto_Pecas, Current_Key)

                Next
                ' This is the caller's collection, which is sorted in place. If no X had keys, a
                ' new empty collection is returned instead.
                Sorted_Pieces_In_Key = Pieces_In_Key_X_Collection
            End If
        Next
        Return (Sorted_Pieces_In_Key)
    End Function

#End Region

End Class
