Module NumeroToKwanza

    ''' <summary>
    ''' The amount in Portuguese words with "kwanza"/"kwanzas" and "cêntimo"/"cêntimos" (Angola). Any exception
    ''' yields an empty string.
    ''' </summary>
    Public Function NumberToKwanza(ByVal number As Decimal) As String
        Try
            Return NumeroPorExtenso.Extenso(number, "kwanza", "kwanzas", "cêntimo", "cêntimos", False)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

End Module
