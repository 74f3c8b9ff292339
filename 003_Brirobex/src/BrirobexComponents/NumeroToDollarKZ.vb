Module NumeroToDollarKZ

    ''' <summary>
    ''' The amount in Portuguese words with "dólar"/"dólares" and "cêntimo"/"cêntimos" (Angola, dollar amounts). Any exception
    ''' yields an empty string.
    ''' </summary>
    Public Function NumberToDollarKZ(ByVal number As Decimal) As String
        Try
            Return NumeroPorExtenso.Extenso(number, "dólar", "dólares", "cêntimo", "cêntimos", False)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

End Module
