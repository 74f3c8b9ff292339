Imports System.Data.SqlClient

' Glass weight and prior-export helpers of the stock import, written from their callers.
Partial Public Class StockDocImportClass

    ''' <summary>
    ''' Reads the glass weight multiplier (CONFIGURACOES.Var_Peso_Vidro, kg per m² and mm of glass).
    ''' A missing or unreadable value leaves 0, so computed weights are 0.
    ''' </summary>
    Private Sub _getGlassWeightMultiplier()
        Dim hasResults As Boolean = False
        Dim value As Object = Me._modelContext.ExecuteScalar("SELECT TOP 1 Var_Peso_Vidro FROM CONFIGURACOES", Nothing, hasResults)
        If hasResults AndAlso Not IsNothing(value) AndAlso Not IsDBNull(value) Then
            Me._glassWeightMultiplier = CDec(value)
        Else
            Me._glassWeightMultiplier = 0
        End If
    End Sub

    ''' <summary>
    ''' Weight = multiplier × area (m²) × total thickness, as the product form computes it.
    ''' Example: 1000 × 500 with 4 + 0.38 + 4 and a multiplier of 2.5 gives 10.48.
    ''' </summary>
    Private Function GetPesoAuto(ByVal height As Decimal, ByVal width As Decimal, ByVal espessura As Decimal, ByVal espessura2 As Decimal, ByVal pelicula As Decimal) As Decimal
        Dim area As Decimal = (height * width) / 1000000
        Return Math.Round(Me._glassWeightMultiplier * area * (espessura + pelicula + espessura2), 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' True when the document line already has active stock movements (StockBody) of its own,
    ''' whatever path recorded them. Nothing, with ex set, when the check itself fails.
    ''' </summary>
    Private Function _IsStockAlreadyProcessed(ByVal documentoLn As Model.DocumentoLnTable, ByRef ex As Exception) As Boolean?
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), documentoLn.Codigo_Auto)
        Dim hasResults As Boolean = False
        Dim count As Object = Me._modelContext.ExecuteScalar("SELECT COUNT(*) FROM StockBody WHERE DocLineID = @DocLineID AND IsActive = 1", parameters, hasResults)
        If Not hasResults OrElse IsNothing(count) Then
            Me._modelContext.LogException(Me._modelContext.LastException)
            ex = New Exception("Erro ao verificar movimentos de stock da linha de documento!")
            Return Nothing
        End If
        Return CInt(count) > 0
    End Function

End Class
