Imports System.Data.SqlClient

' Where an offcut goes back into stock (StockDocImportClass): warehouse and easel chosen from
' the offcut's size and the source product's offcut rules.
Partial Public Module Funcoes_Partilhadas

    ' The sheet warehouse and easel, as Documentos stores a sheet product.
    Private Const ArmazemChapa As String = "Armazém Chapa"
    Private Const CavaleteChapa As String = "Cavalete 1 - Chapa"

    ''' <summary>
    ''' Warehouse for an offcut of h x w. A product that keeps no offcuts (desperdicio False), or an
    ''' offcut under its minimum sizes (minY x minX, Desperdicio_Y/_X), gives Nothing. An offcut that
    ''' reaches the sheet sizes (chapaY x chapaX, DesperdicioRetCh_Y/_X) goes to the sheet warehouse;
    ''' any other to the first other warehouse in ARMAZENS.
    ''' </summary>
    Public Function GetArmazemParaMedidasRetalho(ByVal h As Integer, ByVal w As Integer, ByVal desperdicio As Boolean?,
                                                 ByVal minY As Decimal?, ByVal minX As Decimal?,
                                                 ByVal chapaY As Decimal?, ByVal chapaX As Decimal?) As String
        Select Case ClasseRetalho(h, w, desperdicio, minY, minX, chapaY, chapaX)
            Case 2
                Return ArmazemChapa
            Case 1
                Return ArmazemRetalhos()
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Easel for the same offcut: the sheet easel for a sheet-sized offcut, otherwise the first
    ''' easel (CAVALETES, by Cod_Cavalete) of the offcut warehouse. Nothing when it is not kept.
    ''' </summary>
    Public Function GetCavaleteParaMedidasRetalho(ByVal h As Integer, ByVal w As Integer, ByVal desperdicio As Boolean?,
                                                  ByVal minY As Decimal?, ByVal minX As Decimal?,
                                                  ByVal chapaY As Decimal?, ByVal chapaX As Decimal?) As String
        Select Case ClasseRetalho(h, w, desperdicio, minY, minX, chapaY, chapaX)
            Case 2
                Return CavaleteChapa
            Case 1
                Dim armazem As String = ArmazemRetalhos()
                If IsNothing(armazem) Then Return Nothing
                Try
                    Dim result As Object = ExecutaScalar("SELECT TOP 1 Descricao FROM CAVALETES WHERE Armazem = @Armazem ORDER BY Cod_Cavalete",
                                                         New SqlParameter("@Armazem", armazem))
                    Return If(IsNothing(result), Nothing, result.ToString)
                Catch ex As Exception
                    LogException(ex)
                    Return Nothing
                End Try
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' 0 = not kept, 1 = offcut, 2 = sheet-sized. Sides are compared larger with larger, so the
    ''' orientation of the piece does not matter. A limit of Nothing or 0 is no limit for the
    ''' minimum and never reached for the sheet size.
    ''' </summary>
    Private Function ClasseRetalho(ByVal h As Integer, ByVal w As Integer, ByVal desperdicio As Boolean?,
                                   ByVal minY As Decimal?, ByVal minX As Decimal?,
                                   ByVal chapaY As Decimal?, ByVal chapaX As Decimal?) As Integer
        If Not If(desperdicio, False) Then Return 0
        If h <= 0 OrElse w <= 0 Then Return 0

        Dim pieceMax As Decimal = Math.Max(h, w), pieceMin As Decimal = Math.Min(h, w)

        Dim sheetY As Decimal = If(chapaY, 0D), sheetX As Decimal = If(chapaX, 0D)
        If sheetY > 0 AndAlso sheetX > 0 AndAlso pieceMax >= Math.Max(sheetY, sheetX) AndAlso pieceMin >= Math.Min(sheetY, sheetX) Then Return 2

        Dim limY As Decimal = If(minY, 0D), limX As Decimal = If(minX, 0D)
        If pieceMax < Math.Max(limY, limX) OrElse pieceMin < Math.Min(limY, limX) Then Return 0

        Return 1
    End Function

    Private Function ArmazemRetalhos() As String
        Try
            Dim result As Object = ExecutaScalar("SELECT TOP 1 Descricao FROM ARMAZENS WHERE Descricao <> @Chapa ORDER BY Cod_Armazem",
                                                 New SqlParameter("@Chapa", ArmazemChapa))
            Return If(IsNothing(result), ArmazemChapa, result.ToString)
        Catch ex As Exception
            LogException(ex)
            Return Nothing
        End Try
    End Function

End Module
