' Groups sorted pieces into runs of equal-sized pieces, first side by side and then stacked.
' H_Groups_In_Key_X chains neighbouring pieces that abut horizontally. H_Groups_In_Key_X_Size
' reduces each chain to its bounding box. VH_Groups_In_Key_X then chains consecutive boxes that
' sit exactly on top of one another. The calls must run in that order, since each later function
' looks up the earlier output by the same Chave_X and Elemento_X keys and by group position, and
' every result is a Collection keyed by Chave_X holding Collections keyed by Elemento_X.
Option Explicit On


Imports System.Data.OleDb
Imports BrirobexComponents.CommandType
Imports System.Data.SqlClient
Imports Brirobex.ProcessIn
Imports System.MarshalByRefObject
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.AdvTree
Imports Brirobex.clsGlass
Imports BrirobexLicense
Imports BrirobexComponents

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns, for each Elemento_X, a Collection of groups, each group being a Collection of
    ''' pieces taken in their sorted order, so grouping depends entirely on that order.
    ''' </summary>
    Private Function H_Groups_In_Key_X(ByVal X_Collection As Collection, ByVal Keys_In_X_Collection As Collection, ByVal Sorted_Pieces_In_Key_X_Collection As Collection)

        Dim H_Groups_In_Key_X_Collection As New Collection
        Dim Chave_X As String, Elemento_X As String
        Dim Chaves_Do_Chave_X As String
        Dim Collection As Collection, Collection_Aux As Collection
        Dim Grupo As Collection
        Dim j As Integer, k As Integer
        Dim Pieces_Group_Dim As Integer
        Dim hashcode As Integer

        ' Keys of X_Collection missing from Keys_In_X_Collection are skipped and get no entry in
        ' the result.
        For Each Chave_X In X_Collection

            If Keys_In_X_Collection.Contains(Chave_X) Then

                For Each Elemento_X In Keys_In_X_Collection(Chave_X)

                    Collection = Sorted_Pieces_In_Key_X_Collection(Chave_X).Item(Elemento_X)

                    j = 1
                    k = 2
                    Pieces_Group_Dim = 0
                    Grupo = New Collection

                    ' Only adjacent pairs (j, k=j+1) are compared, and a group closes at the first
                    ' mismatch. Example: A(Tx 0, Bx 100), B(Tx 100, Bx 200), C(Tx 200, Bx 250),
                    ' all of equal height: A and B join, C's width 50 differs, giving groups {A,B}
                    ' and {C}. An empty list yields an empty Grupo.
                    While j <= Collection.Count
                        Dim Group_Vert_TUBV = New Collection
                        Dim it_belongsv As Boolean = False
                        Group_Vert_TUBV.Add(Collection(j), Nothing, Nothing, Nothing)

                        While k <= Collection.Count And it_belongsv = False
                            ' A piece joins when its Tx equals the previous piece's Bx and both
                            ' width and height match. Ty values are not compared, only the
                            ' heights.
                            If (Collection(j).getBx = Collection(k).getTx) And _
                               (Collection(j).getBx - Collection(j).getTx = Collection(k).getBx - Collection(k).getTx) And _
                               (Collection(j).getBy - Collection(j).getTy = Collection(k).getBy - Collection(k).getTy) Then
                                Group_Vert_TUBV.Add(Collection(k), Nothing, Nothing, Nothing)
                            Else
                                ' The group is stored before the mismatching piece is added.
                                ' Because j is then set to k, the outer loop starts the next group
                                ' with that piece.
                                Grupo.Add(Group_Vert_TUBV, Nothing, Nothing, Nothing)
                                it_belongsv = True
                            End If
                            j = k
                            k = k + 1
                        End While
                        ' Reached when the inner loop ran out of pieces without a mismatch,
                        ' including the single-piece case where it never ran. The last group is
                        ' stored here, and j is pushed past Count to end the outer loop.
                        If j = Collection.Count And it_belongsv = False Then
                            Grupo.Add(Group_Vert_TUBV, Nothing, Nothing, Nothing)
                            j = j + 1
                        End If
                    End While


                    ' The keyed Add raises an error if the same Elemento_X appears twice under one
                    ' Chave_X.
                    If H_Groups_In_Key_X_Collection.Contains(Chave_X) = False Then
                        Dim Collection_Aux0 = New Collection
                        Collection_Aux0.Add(Grupo, Elemento_X)
                        H_Groups_In_Key_X_Collection.Add(Collection_Aux0, Chave_X)
                    Else
                        H_Groups_In_Key_X_Collection(Chave_X).Add(Grupo, Elemento_X)
                    End If

                Next


            End If

        Next


        Return H_Groups_In_Key_X_Collection

    End Function

    ''' <summary>
    ''' For each group from H_Groups_In_Key_X, computes the bounding box and appends it to a list
    ''' stored under the same Chave_X and Elemento_X. Box i therefore describes group i, which
    ''' VH_Groups_In_Key_X relies on.
    ''' </summary>
    Private Function H_Groups_In_Key_X_Size(ByVal X_Collection As Collection, ByVal Keys_In_X_Collection As Collection, ByVal H_Groups_In_Key_X_Collection As Collection)

        Dim H_Groups_In_Key_X_Size_Collection As New Collection
        Dim Chave_X As String, Elemento_X As String
        Dim Chaves_Do_Chave_X As String
        Dim Collection As Collection, Collection_Aux As Collection
        Dim Grupo As Collection
        Dim Element_in_Group_X As Collection
        Dim Tx As Integer = 65500, Bx As Integer, Ty As Integer = 65500, By As Integer

        For Each Chave_X In X_Collection

            If Keys_In_X_Collection.Contains(Chave_X) Then

                For Each Elemento_X In Keys_In_X_Collection(Chave_X)

                    Collection = H_Groups_In_Key_X_Collection(Chave_X).Item(Elemento_X)

                    For Each Grupo In Collection

                        ' The minimums start at 65500 and the maximums at 0. A Tx or Ty of 65500
                        ' or more leaves 65500, and a negative Bx or By leaves 0.
                        Tx = 65500
                        Bx = 0
                        Ty = 65500
                        By = 0

                        Element_in_Group_X = New Collection

                        For i As Integer = 1 To Grupo.Count

                            If Grupo(i).getTx < Tx Then
                                Tx = Grupo(i).getTx
                            End If

                            If Grupo(i).getBx > Bx Then
                                Bx = Grupo(i).getBx
                            End If

                            If Grupo(i).getTy < Ty Then
                                Ty = Grupo(i).getTy
                            End If

                            If Grupo(i).getBy > By Then
                                By = Grupo(i).getBy
                            End If
                        Next

                        ' Stored as a Collection keyed "TX", "BX", "TY" and "BY", the keys
                        ' VH_Groups_In_Key_X reads.
                        Element_in_Group_X.Add(Tx, "TX")
                        Element_in_Group_X.Add(Bx, "BX")
                        Element_in_Group_X.Add(Ty, "TY")
                        Element_in_Group_X.Add(By, "BY")

                        ' An Elemento_X whose group list is empty never reaches this point, so it
                        ' gets no size entry at all.
                        If H_Groups_In_Key_X_Size_Collection.Contains(Chave_X) = False Then
                            Dim Collection_Aux0 = New Collection
                            Dim Collection_Aux1 = New Collection
                            Collection_Aux1.Add(Element_in_Group_X)
                            Collection_Aux0.Add(Collection_Aux1, Elemento_X)
                            H_Groups_In_Key_X_Size_Collection.Add(Collection_Aux0, Chave_X)
                        Else
                            If Not H_Groups_In_Key_X_Size_Collection(Chave_X).Contains(Elemento_X) Then
                                Dim Collection_Aux1 = New Collection
                                Collection_Aux1.Add(Element_in_Group_X)
                                H_Groups_In_Key_X_Size_Collection(Chave_X).Add(Collection_Aux1, Elemento_X)

                            Else
                                H_Groups_In_Key_X_Size_Collection(Chave_X).Item(Elemento_X).Add(Element_in_Group_X)
                            End If

                        End If

                    Next

                Next

            End If

        Next

        Return H_Groups_In_Key_X_Size_Collection

    End Function

    ''' <summary>
    ''' Merges the horizontal groups into vertical stacks. The result holds, per Elemento_X, a
    ''' Collection of stacks, each stack being a Collection of horizontal groups and not of their
    ''' boxes.
    ''' </summary>
    Private Function VH_Groups_In_Key_X(ByVal X_Collection As Collection, ByVal Keys_In_X_Collection As Collection, ByVal H_Groups_In_Key_X_Collection As Collection, ByVal H_Groups_In_Key_X_Size_Collection As Collection)

        Dim VH_Groups_In_Key_X_Collection As New Collection
        Dim Chave_X As String, Elemento_X As String
        Dim Chaves_Do_Chave_X As String
        Dim Collection As Collection, Collection_Aux As Collection
        Dim Grupo As Collection
        Dim Collection_Size As Collection
        Dim Pieces_Group_Dim As Integer
        Dim j As Integer, k As Integer
        Dim Grupos As Collection

        For Each Chave_X In X_Collection

            If Keys_In_X_Collection.Contains(Chave_X) Then

                For Each Elemento_X In Keys_In_X_Collection(Chave_X)

                    Collection = H_Groups_In_Key_X_Collection(Chave_X).Item(Elemento_X)
                    Collection_Size = New Collection
                    ' When no sizes exist for this pair, Collection_Size stays empty, the loop
                    ' below does not run, and an empty Grupos is stored.
                    If H_Groups_In_Key_X_Size_Collection.Contains(Chave_X) AndAlso H_Groups_In_Key_X_Size_Collection(Chave_X).Contains(Elemento_X) Then
                        Collection_Size = H_Groups_In_Key_X_Size_Collection(Chave_X).Item(Elemento_X)
                    End If

                    j = 1
                    k = 2

                    Grupos = New Collection

                    ' Collection_Size(j) is the box of Collection(j), so the two counts match
                    ' whenever the sizes came from the same groups.
                    While j <= Collection_Size.Count
                        Dim Group_Vert = New Collection
                        Dim it_belongsv As Boolean = False
                        Group_Vert.Add(Collection(j), Nothing, Nothing, Nothing)

                        While k <= Collection.Count And it_belongsv = False
                            ' Box k stacks on box j when k's top edge equals j's bottom edge,
                            ' their left edges match, and their widths and heights are equal.
                            ' Example: j(TX 0, BX 200, TY 0, BY 50) and k(TX 0, BX 200, TY 50, BY
                            ' 100) merge into one stack.
                            If Collection_Size(j).Item("BY") = Collection_Size(k).Item("TY") And _
                               Collection_Size(j).Item("TX") = Collection_Size(k).Item("TX") And _
                               (Collection_Size(j).Item("BX") - Collection_Size(j).Item("TX")) = (Collection_Size(k).Item("BX") - Collection_Size(k).Item("TX")) And _
                               (Collection_Size(j).Item("BY") - Collection_Size(j).Item("TY")) = (Collection_Size(k).Item("BY") - Collection_Size(k).Item("TY")) Then
                                Group_Vert.Add(Collection(k), Nothing, Nothing, Nothing)
                            Else
                                ' As in H_Groups_In_Key_X, the stack is stored and the mismatching
                                ' group becomes the start of the next stack through j = k.
                                Grupos.Add(Group_Vert, Nothing, Nothing, Nothing)
                                it_belongsv = True

                            End If
                            j = k
                            k = k + 1
                        End While
                        ' Stores the final stack when the scan reached the last group without a
                        ' mismatch, then ends the outer loop.
                        If j = Collection.Count And it_belongsv = False Then
                            Grupos.Add(Group_Vert, Nothing, Nothing, Nothing)
                            j = j + 1
                        End If
                    End While


                    ' The first Elemento_X creates the inner keyed Collection for Chave_X, and
                    ' later ones are added to it.
                    If VH_Groups_In_Key_X_Collection.Contains(Chave_X) = False Then
                        Dim Collection_Aux0 = New Collection
                        Collection_Aux0.Add(Grupos, Elemento_X)
                        VH_Groups_In_Key_X_Collection.Add(Collection_Aux0, Chave_X)
                    Else
                        VH_Groups_In_Key_X_Collection(Chave_X).Add(Grupos, Elemento_X)
                    End If

                Next


            End If

        Next


        Return VH_Groups_In_Key_X_Collection

    End Function

End Class
