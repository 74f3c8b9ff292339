''' <summary>
''' Holds the result of cutting one sheet: its index, dimensions, covered surface, a cnc string and
''' three fixed-capacity lists of cuts, placed pieces and waste rectangles, each given by top and
''' bottom corner coordinates. A SheetInfo is filled once through a constructor, which copies the
''' caller's arrays into its own arrays and keeps the separate counts it is given; after that it is
''' only read through getters. Callers walk each list from index 0 up to its count, using getCut,
''' getUsed or getWaste. Cut, Waste and Piece have no setters and only store corners, with Cut
''' adding a thickness and orientation tests and Piece adding two ids and its side lengths.
''' </summary>
Public Class SheetInfo

    Private lngSheetIndex As Long
    Private length As Integer
    Private width As Integer
    Private dblCoveredSurface As Double
    Private intNoCuttings As Integer
    ''' <summary>
    ''' Each of these arrays has 2001 slots (indices 0 to 2000); the matching count field, not the
    ''' array length, says how many slots hold data.
    ''' </summary>
    Private Cuttings(2000) As Cut
    Private intNoPieces As Integer
    Private UsedDemands(2000) As Piece
    Private intNoWastes As Integer
    Private Wastes(2000) As Waste
    Private cnc As String
    Private intEsbX As Integer
    Private intEsbY As Integer

    ''' <summary>
    ''' Leaves every count and size at 0, cnc as Nothing and every array slot as Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The counts are stored as passed and are never checked against the lengths of the arrays.
    ''' </summary>
    Public Sub New(ByVal SheetIndex As Long, ByVal len As Integer, ByVal wid As Integer, _
                   ByVal surf_covered As Double, ByVal NoCuttings As Integer, ByVal Cuts() As Cut, _
                   ByVal NoPieces As Integer, ByVal Used() As Piece, ByVal NoWastes As Integer, _
                   ByVal Waste() As Waste, ByVal s_cnc As String)

        Me.length = len
        Me.width = wid
        Me.lngSheetIndex = SheetIndex
        Me.dblCoveredSurface = surf_covered
        Me.intNoCuttings = NoCuttings
        ' Array.Copy copies Cuts.Length references, so the Cut objects stay shared with the
        ' caller; a Nothing array or one longer than 2001 elements makes the copy throw.
        Array.Copy(Cuts, Me.Cuttings, Cuts.Length)
        Me.intNoPieces = NoPieces
        Array.Copy(Used, Me.UsedDemands, Used.Length)
        Me.intNoWastes = NoWastes
        Array.Copy(Waste, Me.Wastes, Waste.Length)
        Me.cnc = s_cnc

    End Sub

    ''' <summary>
    ''' As above, plus the sheet's trims on X and Y (EsbX, EsbY) that the exports add to every
    ''' coordinate.
    ''' </summary>
    Public Sub New(ByVal SheetIndex As Long, ByVal len As Integer, ByVal wid As Integer, _
                   ByVal surf_covered As Double, ByVal NoCuttings As Integer, ByVal Cuts() As Cut, _
                   ByVal NoPieces As Integer, ByVal Used() As Piece, ByVal NoWastes As Integer, _
                   ByVal Waste() As Waste, ByVal s_cnc As String, ByVal EsbX As Integer, ByVal EsbY As Integer)

        ' All copying is done by the other constructor first; a sheet built through that one
        ' directly keeps both trims at 0.
        Me.New(SheetIndex, len, wid, surf_covered, NoCuttings, Cuts, NoPieces, Used, NoWastes, Waste, s_cnc)
        Me.intEsbX = EsbX
        Me.intEsbY = EsbY

    End Sub

    Function getLength() As Integer
        Return length
    End Function

    Function getWidth() As Integer
        Return width
    End Function

    Function getSheetIndex() As Long
        Return lngSheetIndex
    End Function

    Function getCNC() As String
        Return cnc
    End Function

    Function getCoveredSurface() As Double
        Return dblCoveredSurface
    End Function

    Function getEsbX() As Integer
        Return intEsbX
    End Function

    Function getEsbY() As Integer
        Return intEsbY
    End Function

    Function getNoCuttings() As Integer
        Return intNoCuttings
    End Function

    ''' <summary>
    ''' An index between the count and 2000 returns Nothing, and one above 2000 throws
    ''' IndexOutOfRangeException; the same holds for getUsed and getWaste.
    ''' </summary>
    Function getCut(ByVal i As Integer) As Cut
        Return Cuttings(i)
    End Function

    Function getNoPieces() As Integer
        Return intNoPieces
    End Function

    Function getUsed(ByVal i As Integer) As Piece
        Return UsedDemands(i)
    End Function

    Function getNoWastes() As Integer
        Return intNoWastes
    End Function

    Function getWaste(ByVal i As Integer) As Waste
        Return Wastes(i)
    End Function

End Class

Public Class Cut

    Private TopX As Integer
    Private TopY As Integer
    Private BottomX As Integer
    Private BottomY As Integer
    Private Thickness As Integer

    Public Sub New()

    End Sub

    Public Sub New(ByVal tx As Integer, ByVal ty As Integer, ByVal bx As Integer, ByVal by As Integer, ByVal thick As Integer)
        TopX = tx
        TopY = ty
        BottomX = bx
        BottomY = by
        Thickness = thick
    End Sub

    ''' <summary>
    ''' A cut from (100,0) to (100,500) is vertical; a cut whose two corners are equal counts as
    ''' both vertical and horizontal.
    ''' </summary>
    Function isVertical() As Boolean
        Return (TopX = BottomX)
    End Function

    Function isHorizontal() As Boolean
        Return (TopY = BottomY)
    End Function

    Function getTx() As Integer
        Return TopX
    End Function

    Function getTy() As Integer
        Return TopY
    End Function

    Function getBx() As Integer
        Return BottomX
    End Function

    Function getBy() As Integer
        Return BottomY
    End Function

    Function getThickness() As Integer
        Return Thickness
    End Function

End Class

Public Class Waste
    Private TopX As Integer
    Private TopY As Integer
    Private BottomX As Integer
    Private BottomY As Integer

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Only the corners are kept; unlike Piece, a waste has no length or width getters.
    ''' </summary>
    Public Sub New(ByVal tx As Integer, ByVal ty As Integer, ByVal bx As Integer, ByVal by As Integer)
        TopX = tx
        TopY = ty
        BottomX = bx
        BottomY = by
    End Sub

    Function getTx() As Integer
        Return TopX
    End Function

    Function getTy() As Integer
        Return TopY
    End Function

    Function getBx() As Integer
        Return BottomX
    End Function

    Function getBy() As Integer
        Return BottomY
    End Function

End Class

Public Class Piece

    Private TopX As Integer
    Private TopY As Integer
    Private BottomX As Integer
    Private BottomY As Integer
    Private DemandIndex As Integer
    Private ExternalIndex As Integer

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The demand and external ids are stored as passed and never checked.
    ''' </summary>
    Public Sub New(ByVal tx As Integer, ByVal ty As Integer, ByVal bx As Integer, ByVal by As Integer, ByVal demandID As Integer, ByVal externalID As Integer)
        TopX = tx
        TopY = ty
        BottomX = bx
        BottomY = by
        DemandIndex = demandID
        ExternalIndex = externalID
    End Sub

    ''' <summary>
    ''' The absolute difference makes the size independent of corner order: TopX 300 and BottomX 50
    ''' give 250, as do 50 and 300.
    ''' </summary>
    Function getL() As Integer
        Return Math.Abs(TopX - BottomX)
    End Function

    Function getW() As Integer
        Return Math.Abs(TopY - BottomY)
    End Function

    Function getTx() As Integer
        Return TopX
    End Function

    Function getTy() As Integer
        Return TopY
    End Function

    Function getBx() As Integer
        Return BottomX
    End Function

    Function getBy() As Integer
        Return BottomY
    End Function

    Function getDemandID() As Integer
        Return DemandIndex
    End Function

    Function getExternalID() As Integer
        Return ExternalIndex
    End Function

End Class
