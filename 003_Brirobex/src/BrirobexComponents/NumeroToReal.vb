Module NumeroToReal

    ''' <summary>
    ''' The amount in Portuguese words with "real"/"reais" and "centavo"/"centavos" (Brazil). Any exception
    ''' yields an empty string.
    ''' </summary>
    Public Function NumberToReal(ByVal number As Decimal) As String
        Try
            Return NumeroPorExtenso.Extenso(number, "real", "reais", "centavo", "centavos", True)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

End Module
