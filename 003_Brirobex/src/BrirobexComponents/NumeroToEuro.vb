Module NumeroToEuro

    ''' <summary>
    ''' The amount in Portuguese words with "euro"/"euros" and "cêntimo"/"cêntimos" (Portuguese (Portugal)). Any exception
    ''' yields an empty string.
    ''' </summary>
    Public Function NumberToEuro(ByVal number As Decimal) As String
        Try
            Return NumeroPorExtenso.Extenso(number, "euro", "euros", "cêntimo", "cêntimos", False)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

End Module
