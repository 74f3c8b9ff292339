''' <summary>
''' Writes an amount in Portuguese words, in lower case, for the currency modules NumeroToEuro,
''' NumeroToKwanza, NumeroToReal and NumeroToDollarKZ (siblings of NumeroToDollar). Examples:
''' 1.5 euros gives "um euro e cinquenta cêntimos", 2001000 gives "dois milhões e mil euros".
''' </summary>
Friend Module NumeroPorExtenso

    Private ReadOnly Unidades As String() = {"zero", "um", "dois", "três", "quatro", "cinco", "seis", "sete", "oito", "nove", "dez", "onze", "doze", "treze", "catorze", "quinze", "dezasseis", "dezassete", "dezoito", "dezanove"}
    Private ReadOnly UnidadesBrasil As String() = {"zero", "um", "dois", "três", "quatro", "cinco", "seis", "sete", "oito", "nove", "dez", "onze", "doze", "treze", "quatorze", "quinze", "dezesseis", "dezessete", "dezoito", "dezenove"}
    Private ReadOnly Dezenas As String() = {"", "", "vinte", "trinta", "quarenta", "cinquenta", "sessenta", "setenta", "oitenta", "noventa"}
    Private ReadOnly Centenas As String() = {"", "cento", "duzentos", "trezentos", "quatrocentos", "quinhentos", "seiscentos", "setecentos", "oitocentos", "novecentos"}

    ''' <summary>
    ''' Amount in words with the currency names, e.g. ("euro", "euros", "cêntimo", "cêntimos").
    ''' The cents are the amount rounded to two places. Negative amounts start with "menos".
    ''' Brazilian wording (brasil) uses the Brazilian teens and "bilhão" for 10^9; otherwise 10^9
    ''' is "mil milhões".
    ''' </summary>
    Friend Function Extenso(ByVal number As Decimal, ByVal moeda As String, ByVal moedas As String, ByVal centimo As String, ByVal centimos As String, ByVal brasil As Boolean) As String
        Dim negative As Boolean = number < 0
        number = Decimal.Round(Math.Abs(number), 2, MidpointRounding.AwayFromZero)

        Dim inteiros As Decimal = Decimal.Truncate(number)
        Dim centavos As Integer = CInt((number - inteiros) * 100)

        Dim text As String
        If inteiros = 0 AndAlso centavos = 0 Then
            text = "zero " & moedas
        ElseIf inteiros = 0 Then
            text = Inteiro(centavos, brasil) & " " & If(centavos = 1, centimo, centimos)
        Else
            Dim parteInteira As String = Inteiro(inteiros, brasil)
            ' "um milhão de euros": "de" after a round million (or more).
            If inteiros >= 1000000 AndAlso inteiros Mod 1000000 = 0 Then parteInteira &= " de"
            text = parteInteira & " " & If(inteiros = 1, moeda, moedas)
            If centavos > 0 Then text &= " e " & Inteiro(centavos, brasil) & " " & If(centavos = 1, centimo, centimos)
        End If

        If negative Then text = "menos " & text
        Return text
    End Function

    ''' <summary>
    ''' A whole number in words, joined with "e" the Portuguese way: "mil e duzentos", "mil
    ''' duzentos e trinta e quatro", "dois milhões e mil".
    ''' </summary>
    Private Function Inteiro(ByVal number As Decimal, ByVal brasil As Boolean) As String
        If number = 0 Then Return "zero"

        ' Groups of three digits, lowest first, with their scale names.
        Dim grupos As New List(Of Integer)
        Dim resto As Decimal = number
        While resto > 0
            grupos.Add(CInt(resto Mod 1000))
            resto = Decimal.Truncate(resto / 1000)
        End While

        Dim partes As New List(Of String)
        Dim ultimo As Integer = -1
        For i As Integer = grupos.Count - 1 To 0 Step -1
            If grupos(i) = 0 Then Continue For
            partes.Add(Grupo(grupos(i), i, brasil))
            ultimo = i
        Next

        ' The last group is joined with "e" when it is below 100 or a round hundred; the others
        ' follow each other with a space.
        Dim text As String = String.Empty
        For p As Integer = 0 To partes.Count - 1
            If p = 0 Then
                text = partes(p)
            ElseIf p = partes.Count - 1 AndAlso (grupos(ultimo) < 100 OrElse grupos(ultimo) Mod 100 = 0) Then
                text &= " e " & partes(p)
            Else
                text &= " " & partes(p)
            End If
        Next
        Return text
    End Function

    Private Function Grupo(ByVal valor As Integer, ByVal escala As Integer, ByVal brasil As Boolean) As String
        Select Case escala
            Case 0
                Return Centena(valor, brasil)
            Case 1
                ' "mil", never "um mil".
                If valor = 1 Then Return "mil"
                Return Centena(valor, brasil) & " mil"
            Case 2
                Return Centena(valor, brasil) & If(valor = 1, " milhão", " milhões")
            Case 3
                If brasil Then Return Centena(valor, brasil) & If(valor = 1, " bilhão", " bilhões")
                If valor = 1 Then Return "mil milhões"
                Return Centena(valor, brasil) & " mil milhões"
            Case Else
                If brasil Then Return Centena(valor, brasil) & If(valor = 1, " trilhão", " trilhões")
                Return Centena(valor, brasil) & If(valor = 1, " bilião", " biliões")
        End Select
    End Function

    ''' <summary>
    ''' 1 to 999 in words: "cem", "cento e um", "duzentos e trinta e quatro".
    ''' </summary>
    Private Function Centena(ByVal valor As Integer, ByVal brasil As Boolean) As String
        If valor = 100 Then Return "cem"

        Dim partes As New List(Of String)
        If valor >= 100 Then partes.Add(Centenas(valor \ 100))

        Dim dezena As Integer = valor Mod 100
        If dezena > 0 Then
            If dezena < 20 Then
                partes.Add(If(brasil, UnidadesBrasil, Unidades)(dezena))
            Else
                partes.Add(Dezenas(dezena \ 10))
                If dezena Mod 10 > 0 Then partes.Add(Unidades(dezena Mod 10))
            End If
        End If

        Return String.Join(" e ", partes)
    End Function

End Module
