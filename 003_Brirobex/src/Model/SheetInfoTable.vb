Imports System.Collections.Generic
Imports System.Linq

Namespace Model

''' <summary>
''' Cut sheet layout row in SheetInfo. It belongs to a batch through ID_Lote and owns piece and
''' waste rows.
''' </summary>
Public Class SheetInfoTable
    Inherits AbstractEntity

    Public Property ID_Sheet_Info As Integer ' integer PRIMARY NOT NULL
    ''' <summary>
    ''' ID_Lote is text, while the batch key Cod_Lote is an integer. GetLoteCb passes this text as
    ''' the key unchanged.
    ''' </summary>
    Public Property ID_Lote As String ' text
    Public Property Num As Integer ' integer NOT NULL
    Public Property LngSheetIndex() As Decimal? ' numeric
    Public Property Length As Integer? ' integer
    Public Property Width As Integer? ' integer
    Public Property DblCoveredSurface() As Decimal? ' numeric
    Public Property IntNoCuttings() As Integer? ' integer
    Public Property IntNoPieces() As Integer? ' integer
    Public Property IntNoWastes() As Integer? ' integer
    Public Property Cnc As String ' text
    Public Property EsbX As Integer? ' integer
    Public Property EsbY As Integer? ' integer

    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

    Protected Overrides Sub TableMetaSetup()
        TableName = "SheetInfo"

        TableKey = "ID_Sheet_Info"
        TableKey2 = Nothing
        TableIsKeyAuto = True

        ' we setup the special fields
        TableFieldTextSizes.Add("ID_Lote", 50)
        TableFieldTextSizes.Add("Cnc", 4096)
        TableFieldDecimalSizes.Add("lngSheetIndex", 18)
        TableFieldDecimalSizes.Add("dblCoveredSurface", 18.3)
    End Sub

#Region "Related"

    Public Function GetLoteCb() As LotesCbTable
        Dim entity As New LotesCbTable(ModelContext)
        entity.Init()

        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return entity
        ' An empty or whitespace-only ID_Lote yields the blank batch without a lookup.
        If IsNothing(ID_Lote) = True Then Return entity
        If ID_Lote.Trim.Length = 0 Then Return entity

        ' we get the referred entity if it exists
        entity = New LotesCbTable(ModelContext, ID_Lote)
        entity.Init()
        ' we validate the related entity
        Select Case entity.IsInDatabase()
            Case -1 ' the key fields might not have been filled up
                Return Nothing
            Case 0 ' the database record doesn't exist, thus the key value might be a erroneous one. the default blank record will be returned by default.
                Return entity
            Case Else ' the database record exists
                ' we load it
                If entity.Refresh() = False Then Return Nothing
                ' and return it
                Return entity
        End Select

        Return entity
    End Function

#End Region

#Region "Relatives"

    ''' <summary>
    ''' Pieces are matched on Id_SheetInfo and ordered by ID_Piece. Returns Nothing when this sheet
    ''' is unsaved, not loaded or deleted.
    ''' </summary>
    Public Function GetPieces() As Dictionary(Of String, PieceTable)
        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return Nothing

        ' we get the children entities
        Return (New EntityContext(Of PieceTable)(ModelContext, New PieceTable(ModelContext))).List(New Dictionary(Of String, Object) From {{"Id_SheetInfo", EntityId}}, New Dictionary(Of String, String) From {{"ID_Piece", "ASC"}}, Nothing)
    End Function

    ''' <summary>
    ''' Wastes are matched on Id_Sheet_Info, a different spelling from the pieces filter, and
    ''' ordered by Id_Waste. Returns Nothing under the same conditions as GetPieces.
    ''' </summary>
    Public Function GetWastes() As Dictionary(Of String, WasteTable)
        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return Nothing

        ' we get the children entities
        Return (New EntityContext(Of WasteTable)(ModelContext, New WasteTable(ModelContext))).List(New Dictionary(Of String, Object) From {{"Id_Sheet_Info", EntityId}}, New Dictionary(Of String, String) From {{"Id_Waste", "ASC"}}, Nothing)
    End Function

#End Region

    ''' <summary>
    ''' Shallow copy: reference-type members are shared with the original.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return MemberwiseClone()
    End Function

End Class

End Namespace
