''' <summary>
''' Spells a Decimal amount as English dollar-and-cents words. NumberToDollar splits the value into
''' a whole-dollar part and a two-digit cent count. It sends the whole part to getInteger and the
''' cents to getDecimal, then joins the pieces with "Dollars and" and "Cents". getInteger recurses
''' by magnitude band, spelling the leading group and then the remainder. Both helpers can leave a
''' trailing space, which callers either Trim or rely on before the next word, and every function
''' returns an empty string on an exception instead of raising it.
''' </summary>
Module NumeroToDollar

    Public Function NumberToDollar(ByVal number As Decimal) As String
        Try
            If number = 0 Then Return "Zero Dollars"
            ' Cents come from the absolute fractional part, scaled by 100 and rounded
            ' half-to-even, so 12.345 gives 34.5 and then 34, while 12.355 gives 35.5 and then 36.
            Dim decimals As Integer = Convert.ToInt32(Decimal.Round(Math.Abs(number - Fix(number)) * 100, MidpointRounding.ToEven))
            ' A fraction that rounds up to a full dollar is carried into the whole part in the
            ' direction of the sign: 0.995 gives 100 cents, which becomes 0 cents and 1.995, and
            ' Fix then truncates that to "One Dollar".
            If decimals = 100 Then decimals = 0 : number += Math.Sign(number)
            ' The sign is captured before truncation because a zero whole part never reaches
            ' getInteger, so -0.25 would otherwise lose its minus and not become "-Twenty Five
            ' Cents".
            Dim sign As String = If(number < 0, "-", "")
            number = Fix(number)

            If decimals > 0 Then

                If number = 1 Then Return "One Dollar and " & getDecimal(decimals) & "Cents"
                If number = 0 Then Return sign & getDecimal(decimals) & "Cents"
                ' getDecimal ends with a space, so "Cents" is appended directly: 3.45 becomes
                ' "Three Dollars and Forty Five Cents".
                Return getInteger(number).Trim() & " Dollars and " & getDecimal(decimals) & "Cents"
            Else
                If number = 1 Then Return "One Dollar"
                Return getInteger(number).Trim() & " Dollars"
            End If
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Spells 1 to 99 with a trailing space and returns empty for 0 and for anything above 99; the
    ''' Byte parameter limits input to 0 through 255.
    ''' </summary>
    Public Function getDecimal(ByVal number As Byte) As String
        Try
            Select Case number
                Case 0
                    Return String.Empty
                Case 1 To 19
                    Dim tens As String() = {"One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", _
                                           "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
                    Return tens(number - 1) & " "
                Case 20 To 99
                    Dim hundreds As String() = {"Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
                    ' The tens word is indexed by number \ 10 - 2, so 45 picks index 2, "Forty",
                    ' and then recurses on 5 for "Five ".
                    If number Mod 10 = 0 Then Return hundreds(number \ 10 - 2) & " " Else Return hundreds(number \ 10 - 2) & " " & getDecimal(number Mod 10)
                Case Else
                    Return String.Empty
            End Select
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Int rounds down to a whole number first, and each band then spells its leading count and
    ''' recurses on the remainder.
    ''' </summary>
    Public Function getInteger(ByVal number As Decimal) As String
        Try

            number = Int(number)
            Select Case number

                ' Negatives are spelled as their magnitude with a "-" prefix.
                Case Is < 0 : Return "-" & getInteger(-number)
                Case 0 : Return ""
                Case 1 To 19
                    Dim smallNumbers As String() = {"One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", _
                                               "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
                    Return smallNumbers(number - 1) & " "
                Case 20 To 99
                    Dim tens As String() = {"Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
                    If (number Mod 10 = 0) Then
                        ' Exact tens return without a trailing space, unlike the 1 to 19 words, so
                        ' 20 gives "Twenty" and 21 gives "Twenty One ".
                        Return tens(Convert.ToInt64(number) \ 10 - 2)
                    Else
                        Return tens(Convert.ToInt64(number) \ 10 - 2) & " " & getInteger(number Mod 10)
                    End If
                Case 100 : Return "One Hundred"
                Case 101 To 999
                    Dim hundreds As String() = {"One Hundred", "Two Hundred", "Three Hundred", "Four Hundred", "Five Hundred", "Six Hundred", "Seven Hundred", "Eight Hundred", "Nine Hundred"}
                    If (number Mod 100 = 0) Then
                        Return hundreds(Convert.ToInt64(number) \ 100 - 1) & " "
                    Else
                        ' For example, 250 gives "Two Hundred " followed by "Fifty".
                        Return hundreds(Convert.ToInt64(number) \ 100 - 1) & " " & getInteger(number Mod 100)
                    End If
                Case 1000 To 1999
                    ' Remainders of 100 or less are joined with "and" and larger ones with a
                    ' comma, so 1050 gives "One Thousand and Fifty" and 1234 gives "One Thousand,
                    ' Two Hundred Thirty Four ".
                    If (number Mod 1000 = 0) Then Return "One Thousand" Else If (number Mod 1000 <= 100) Then Return "One Thousand and " & getInteger(number Mod 1000) Else Return "One Thousand, " & getInteger(number Mod 1000)
                Case 2000 To 999999
                    ' The thousands count is spelled by recursion and trimmed, so 25000 gives
                    ' "Twenty Five Thousand ".
                    If (number Mod 1000 = 0) Then Return getInteger(Convert.ToInt64(number) \ 1000).Trim() & " Thousand " Else If (number Mod 1000 <= 100) Then Return getInteger(Convert.ToInt64(number) \ 1000).Trim() & " Thousand and " & getInteger(number Mod 1000) Else Return getInteger(Convert.ToInt64(number) \ 1000).Trim() & " Thousand, " & getInteger(number Mod 1000)
                Case 1000000 To 1999999
                    If (number Mod 1000000 = 0) Then Return "One Million" Else If (number Mod 1000000 <= 100) Then Return "One Million and " & getInteger(number Mod 1000000) Else Return "One Million, " & getInteger(number Mod 1000000)
                Case 2000000 To 999999999
                    ' From 2,000,000 up, the plural "Millions" is used, so 3000000 gives "Three
                    ' Millions".
                    If (number Mod 1000000 = 0) Then Return getInteger(Convert.ToInt64(number) \ 1000000).Trim() & " Millions" Else If (number Mod 1000000 <= 100) Then Return getInteger(Convert.ToInt64(number) \ 1000000).Trim() & " Millions and " & getInteger(number Mod 1000000) Else Return getInteger(Convert.ToInt64(number) \ 1000000).Trim() & " Millions, " & getInteger(number Mod 1000000)
                Case 1000000000 To 1999999999
                    If (number Mod 1000000000 = 0) Then Return "One Billion" Else If (number Mod 1000000000 <= 100) Then Return "One Billion and " & getInteger(number Mod 1000000000) Else Return "One Billion, " & getInteger(number Mod 1000000000)
                Case Else
                    ' This case covers 2,000,000,000 and above; Convert.ToInt64 throws
                    ' OverflowException for values beyond the Int64 range, and the Catch turns
                    ' that into an empty string.
                    If (number Mod 1000000000 = 0) Then Return getInteger(Convert.ToInt64(number) \ 1000000000).Trim() & " Billions" Else If (number Mod 1000000000 <= 100) Then Return getInteger(Convert.ToInt64(number) \ 1000000000).Trim() & " Billions and " & getInteger(number Mod 1000000000) Else Return getInteger(Convert.ToInt64(number) \ 1000000000).Trim() & " Billions, " & getInteger(number Mod 1000000000)
            End Select
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

End Module
