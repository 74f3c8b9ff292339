' Computes bounding boxes for groups of line segments filed by key and sub-collection, and builds
' running "n/total" labels for the pieces of a sheet. VH_Groups_In_Key_X_Size walks the keys found
' in both input collections. It takes the minimum and maximum coordinates of each group's lines
' and returns them in a nested collection. Teste fills one label per piece through MostrarQTD.
' MostrarQTD normalises an OP code, matches it in LinhasVidros and moves that entry's Actual
' counter, so repeated calls for one entry count upward and then wrap.
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.SqlClient
Imports BrirobexDXF
Imports BrirobexDXFLib
Imports BrirobexAT
Imports System.Environment
Imports FensaRia
Imports System.Drawing.Imaging
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports DevComponents.Schedule.Model
Imports System.Data.OleDb
Imports System.Net.Mail
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

#Region "Declaration of variables"


#End Region

#Region "Load Information"


    ''' <summary>
    ''' Returns a collection keyed by Key_X_Size. Each item is keyed by Actual_X_Collection and
    ''' lists one TX/BX/TY/BY collection per VH group, in input order. Keys missing from
    ''' Keys_In_X_Collection are skipped.
    ''' </summary>
    Private Function VH_Groups_In_Key_X_Size(ByVal X_Collection As Collection, ByVal Keys_In_X_Collection As Collection, ByVal VH_Groups_In_Key_X_Collection As Collection)
        Dim Key_X_Size_Collection As New Collection

        Dim Key_X_Size As String : Dim Actual_X_Collection As String

        For Each Key_X_Size In X_Collection
            If Keys_In_X_Collection.Contains(Key_X_Size) Then
                For Each Actual_X_Collection In Keys_In_X_Collection(Key_X_Size)
                    Dim X_Collection_VH_Groups As Collection = VH_Groups_In_Key_X_Collection(Key_X_Size).Item(Actual_X_Collection)

                    For Each VH_Group As Collection In X_Collection_VH_Groups
                        Dim TX, BX, TY, BY As Int32

                        ' 65500 and 0 seed the minimum and maximum, so a group with no lines
                        ' yields TX=TY=65500 and BX=BY=0.
                        TX = 65500 : BX = 0 : TY = 65500 : BY = 0

                        Dim TX_BX_TY_BY As New Collection

                        For Each LineGroup As Collection In VH_Group
                            For j = 1 To LineGroup.Count
                                ' TX and TY keep minimums, BX and BY keep maximums; lines with Tx
                                ' 10 and 4 give TX 4.
                                If LineGroup(j).getTx < TX Then TX = LineGroup(j).getTx
                                If LineGroup(j).getBx > BX Then BX = LineGroup(j).getBx
                                If LineGroup(j).getTy < TY Then TY = LineGroup(j).getTy
                                If LineGroup(j).getBy > BY Then BY = LineGroup(j).getBy
                            Next
                        Next

                        TX_BX_TY_BY.Add(TX, "TX") : TX_BX_TY_BY.Add(BX, "BX") : TX_BX_TY_BY.Add(TY, "TY") : TX_BX_TY_BY.Add(BY, "BY")

                        ' These three branches add the key, add the sub-collection, or append, so
                        ' Collection.Add never receives a duplicate key, which would throw.
                        If Not Key_X_Size_Collection.Contains(Key_X_Size) Then
                            Dim newItem As New Collection, VH_Groups_List As New Collection
                            VH_Groups_List.Add(TX_BX_TY_BY)
                            newItem.Add(VH_Groups_List, Actual_X_Collection)

                            Key_X_Size_Collection.Add(newItem, Key_X_Size)
                        Else
                            If Not Key_X_Size_Collection(Key_X_Size).Contains(Actual_X_Collection) Then
                                Dim newItem As New Collection
                                newItem.Add(TX_BX_TY_BY)
                                Key_X_Size_Collection(Key_X_Size).Add(newItem, Actual_X_Collection)
                            Else
                                Key_X_Size_Collection(Key_X_Size).Item(Actual_X_Collection).Add(TX_BX_TY_BY)
                            End If
                        End If
                    Next
                Next
            End If
        Next

        Return Key_X_Size_Collection
    End Function


    Private Sub Teste(ByVal Sheet As FensaRia.SheetInfo)

        Dim nopieces As Integer = Sheet.getNoPieces

        For i = 0 To nopieces - 1


            Dim OP_Used_Piece As String = Sheet.getUsed(i).getExternalID

            Dim STR_OP As String = CStr(MostrarQTD(dem_ID))

            ' Each call advances the matched counter, so piece order sets which label each piece
            ' gets.
            InfoLinhasVidros(0).ActualTotal(i) = STR_OP

        Next

    End Sub

    Private Function MostrarQTD(ByVal vd As Integer)

        ' vidroID is form-level state and stays set after this call returns.
        vidroID = vd

        Dim OP As String = inf_vidros(vidroID).CodOP  'Get OP

        Dim codLinha As String
        Dim pos_barra As Long = InStr(OP, "/")

        Dim pos As Integer = 0
        Dim pos1 As Integer = 0
        Dim CO As String = String.Empty
        Dim OP_FINAL As String
        Dim OP_AJUST_TOTAL As String = String.Empty

        If pos_barra > 0 Then

            codLinha = inf_vidros(vidroID).CodLinha

            ' For example, "12 A/345" gives pos 5 and pos1 3, so CO is "12" and OP is "345".
            ' Without a space, pos1 is 0 and Substring throws.
            pos = InStr(OP, "/")
            pos1 = InStr(OP, " ")
            CO = OP.Substring(0, pos1 - 1)
            OP = OP.Substring(pos, OP.Length - pos)

        Else

            codLinha = inf_vidros(vidroID).CodLinha

            ' The text after the first dash is cut at the next dash and stripped of leading zeros,
            ' keeping at least one character: "A-007-B" becomes "007" and then "7".
            pos = InStr(OP, "-")
            CO = OP.Substring(0, pos - 1)
            OP = OP.Substring(pos, OP.Length - pos)

            pos = InStr(OP, "-")

            If pos > 0 Then
                OP = OP.Substring(0, pos - 1)
                Dim divi As Char()
                divi = OP.ToCharArray
                Do While divi.Length > 1 AndAlso divi(0) = "0"
                    divi = OP.Remove(0, 1)

                    OP = New String(divi)
                Loop

            End If

        End If

        ' This is the lookup key, for example "7/L1".
        OP_FINAL = OP.ToString & "/" & codLinha.ToString

        For j As Integer = 0 To LinhasVidros.Length - 1

            If LinhasVidros(j).Vidro = OP_FINAL Then
                ' With Total 5, Actual 5 gives "1/5" and becomes 4. After "5/5", Actual reaches 0
                ' and resets to 5, so the labels restart.
                OP_AJUST_TOTAL = CStr((LinhasVidros(j).Total - LinhasVidros(j).Actual) + 1) & "/" & CStr(LinhasVidros(j).Total)
                LinhasVidros(j).Actual = LinhasVidros(j).Actual - 1
                If LinhasVidros(j).Actual = 0 Then
                    LinhasVidros(j).Actual = LinhasVidros(j).Total
                End If

                Exit For
            End If
        Next

        ' The result is empty when no LinhasVidros entry matches; otherwise it comes from the
        ' first match.
        Return OP_AJUST_TOTAL

    End Function




#End Region
End Class
