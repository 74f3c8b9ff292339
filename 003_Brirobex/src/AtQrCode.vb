' Builds a delimited text message from a set of lettered fields and renders it as a QR code image,
' either as PNG bytes or as a saved file. The fields come from one of two constructors: the
' database one passes documentoCb or pagamentoAutoCliCb to the load-and-validate methods, and the
' manual one takes a ready-made AtQrCodeData. GetMessageText is the only place the message is
' assembled. GetMessageBytes and SaveMessageBytesToFile both call it and then run the same QRCoder
' steps. _isValid gates every output method, and _errorMessage holds the text of a failure for
' callers to read through ErrorMessage.
Imports QRCoder

Partial Public Class AtQrCode

    '
    ' Internals
    '

    Private _techConfig As AtQrCodeTechConfig
    ''' <summary>
    ''' _dataConfig supplies the DataSeparator and FieldSeparator placed around every field, and
    ''' _techConfig above supplies the ECC letter, Version and Size used when drawing the code.
    ''' </summary>
    Private _dataConfig As AtQrCodeDataConfig
    Private _dataValidation As AtQrCodeDataValidation

    ''' <summary>
    ''' Holds the field values that GetMessageText reads for every tag; in the manual path it is the
    ''' caller's object after its Nothing values have been replaced.
    ''' </summary>
    Private _data As AtQrCodeData

    ''' <summary>
    ''' Set True only by the AtQrCodeData constructor; the database constructor sets it False.
    ''' </summary>
    Private _isManual As Boolean

    ''' <summary>
    ''' Every public output method checks this first and returns an empty string, Nothing or False
    ''' while it is False. GetMessageText also clears it when the assembled message is empty, so
    ''' later calls on the same instance keep failing.
    ''' </summary>
    Private _isValid As Boolean
    ''' <summary>
    ''' Overwritten by each failure, so it reflects only the most recent one.
    ''' </summary>
    Private _errorMessage As String

    '
    ' Private members
    '

    ' Database

    Private _modelContext As Model.ModelContext

    Private _documentoCb As Model.DocumentoCbTable
    Private _documentoLns As Dictionary(Of String, Model.DocumentoLnTable)

    Private _pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable
    Private _pagamentoAutoCliLns As Dictionary(Of String, Model.PagamentoAutoCliLnTable)

    Private _empresa As Model.EmpresaTable
    Private _tiposIvaDic As Dictionary(Of String, Model.TiposIvaTable)

    Private _cliente As Model.ClientesTable
    Private _fornecedor As Model.FornecedoresTable
    Private _pais As Model.PaisesTable

    '
    ' Public members
    '

    Public Sub New( _
        Optional ByRef documentoCb As Model.DocumentoCbTable = Nothing, _
        Optional ByRef pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable = Nothing)

        Me.initializeData()
        Me._config()

        Me._isManual = False

        ' The QR data is loaded only when the database load and validation return True. This
        ' constructor never sets _isValid itself, so _isValid stays False unless one of these
        ' calls sets it, and every output method then refuses.
        If Me._loadAndValidateDatabase(documentoCb, pagamentoAutoCliCb, Me._errorMessage) Then
            Me._loadAtQrCodeData(Me._errorMessage)
        End If

    End Sub

    ''' <summary>
    ''' Manual path: takes the values as given and does no database loading or validation.
    ''' </summary>
    Public Sub New(data As AtQrCodeData)

        Me.initializeData()
        Me._config()

        ' Each field is turned from Nothing into an empty string because GetMessageText calls
        ' Length and Trim on every field without a null check and would otherwise throw.
        data.A = If(IsNothing(data.A), String.Empty, data.A)
        data.B = If(IsNothing(data.B), String.Empty, data.B)
        data.C = If(IsNothing(data.C), String.Empty, data.C)
        data.D = If(IsNothing(data.D), String.Empty, data.D)
        data.E = If(IsNothing(data.E), String.Empty, data.E)
        data.F = If(IsNothing(data.F), String.Empty, data.F)
        data.G = If(IsNothing(data.G), String.Empty, data.G)
        data.H = If(IsNothing(data.H), String.Empty, data.H)
        data.I1 = If(IsNothing(data.I1), String.Empty, data.I1)
        data.I2 = If(IsNothing(data.I2), String.Empty, data.I2)
        data.I3 = If(IsNothing(data.I3), String.Empty, data.I3)
        data.I4 = If(IsNothing(data.I4), String.Empty, data.I4)
        data.I5 = If(IsNothing(data.I5), String.Empty, data.I5)
        data.I6 = If(IsNothing(data.I6), String.Empty, data.I6)
        data.I7 = If(IsNothing(data.I7), String.Empty, data.I7)
        data.I8 = If(IsNothing(data.I8), String.Empty, data.I8)
        data.J1 = If(IsNothing(data.J1), String.Empty, data.J1)
        data.J2 = If(IsNothing(data.J2), String.Empty, data.J2)
        data.J3 = If(IsNothing(data.J3), String.Empty, data.J3)
        data.J4 = If(IsNothing(data.J4), String.Empty, data.J4)
        data.J5 = If(IsNothing(data.J5), String.Empty, data.J5)
        data.J6 = If(IsNothing(data.J6), String.Empty, data.J6)
        data.J7 = If(IsNothing(data.J7), String.Empty, data.J7)
        data.J8 = If(IsNothing(data.J8), String.Empty, data.J8)
        data.K1 = If(IsNothing(data.K1), String.Empty, data.K1)
        data.K2 = If(IsNothing(data.K2), String.Empty, data.K2)
        data.K3 = If(IsNothing(data.K3), String.Empty, data.K3)
        data.K4 = If(IsNothing(data.K4), String.Empty, data.K4)
        data.K5 = If(IsNothing(data.K5), String.Empty, data.K5)
        data.K6 = If(IsNothing(data.K6), String.Empty, data.K6)
        data.K7 = If(IsNothing(data.K7), String.Empty, data.K7)
        data.K8 = If(IsNothing(data.K8), String.Empty, data.K8)
        data.L = If(IsNothing(data.L), String.Empty, data.L)
        data.M = If(IsNothing(data.M), String.Empty, data.M)
        data.N = If(IsNothing(data.N), String.Empty, data.N)
        data.O = If(IsNothing(data.O), String.Empty, data.O)
        data.P = If(IsNothing(data.P), String.Empty, data.P)
        data.Q = If(IsNothing(data.Q), String.Empty, data.Q)
        data.R = If(IsNothing(data.R), String.Empty, data.R)
        data.S = If(IsNothing(data.S), String.Empty, data.S)

        Me._data = data

        Me._isManual = True
        ' Marked valid without any checks, so malformed values surface only later; for example, a
        ' non-numeric I2 makes CDec throw inside GetMessageText.
        Me._isValid = True

    End Sub

    Public ReadOnly Property IsManual As Boolean
        Get
            Return Me._isManual
        End Get
    End Property

    Public ReadOnly Property IsValid As Boolean
        Get
            Return Me._isValid
        End Get
    End Property

    ''' <summary>
    ''' Only failures write this in the code here and nothing clears it on success, so check the
    ''' return value before reading it.
    ''' </summary>
    Public ReadOnly Property ErrorMessage As String
        Get
            Return Me._errorMessage
        End Get
    End Property

    ''' <summary>
    ''' Assembles the message from each non-empty field in the fixed order A to S. Each one becomes
    ''' tag, data separator, trimmed value and field separator, and the final field separator is
    ''' then dropped. I2 to I8, J2 to J8, K2 to K8 and L to P pass through _FormatDecimalValue; the
    ''' other fields are copied trimmed. When nothing is produced it returns an empty string and
    ''' leaves the instance invalid.
    ''' </summary>
    Public Function GetMessageText() As String

        ' Fails fast on an invalid instance, including one emptied by an earlier call to this
        ' method.
        If Not Me._isValid Then
            Me._errorMessage = "Validation Failed!"
            Return String.Empty
        End If

        Dim text As String = String.Empty

        '
        ' A
        '
        If Me._data.A.Length > 0 Then
            ' Example, with a data separator of ":" and a field separator of "*": A = " 123 "
            ' appends "A:123*". The separators are trimmed as well, so surrounding whitespace in
            ' the configuration never reaches the message.
            text &= String.Concat("A", Me._dataConfig.DataSeparator.Trim, Me._data.A.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' B
        '
        If Me._data.B.Length > 0 Then
            text &= String.Concat("B", Me._dataConfig.DataSeparator.Trim, Me._data.B.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' C
        '
        If Me._data.C.Length > 0 Then
            text &= String.Concat("C", Me._dataConfig.DataSeparator.Trim, Me._data.C.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' D
        '
        If Me._data.D.Length > 0 Then
            text &= String.Concat("D", Me._dataConfig.DataSeparator.Trim, Me._data.D.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' E
        '
        If Me._data.E.Length > 0 Then
            text &= String.Concat("E", Me._dataConfig.DataSeparator.Trim, Me._data.E.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' F
        '
        If Me._data.F.Length > 0 Then
            text &= String.Concat("F", Me._dataConfig.DataSeparator.Trim, Me._data.F.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' G
        '
        If Me._data.G.Length > 0 Then
            text &= String.Concat("G", Me._dataConfig.DataSeparator.Trim, Me._data.G.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' H
        '
        If Me._data.H.Length > 0 Then
            text &= String.Concat("H", Me._dataConfig.DataSeparator.Trim, Me._data.H.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' I
        '
        If Me._data.I1.Length > 0 Then
            ' I1 is emitted on its own length test, regardless of whether the I2 to I8 amounts
            ' below are printed.
            text &= String.Concat("I1", Me._dataConfig.DataSeparator.Trim, Me._data.I1.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If
        ' The I2 to I8 amounts are printed only when their sum is not zero, and blanks count as
        ' 0.00 in the sum. An all-blank or all-zero group adds nothing, and amounts that cancel
        ' out, such as 5 and -5, also drop the whole group. CDec throws on text it cannot convert.
        If CDec(If(Me._data.I2.Trim.Length = 0, "0.00", Me._data.I2)) + _
                CDec(If(Me._data.I3.Trim.Length = 0, "0.00", Me._data.I3)) + _
                CDec(If(Me._data.I4.Trim.Length = 0, "0.00", Me._data.I4)) + _
                CDec(If(Me._data.I5.Trim.Length = 0, "0.00", Me._data.I5)) + _
                CDec(If(Me._data.I6.Trim.Length = 0, "0.00", Me._data.I6)) + _
                CDec(If(Me._data.I7.Trim.Length = 0, "0.00", Me._data.I7)) + _
                CDec(If(Me._data.I8.Trim.Length = 0, "0.00", Me._data.I8)) <> 0 Then
            ' Inside the group, each amount is still skipped when it is empty or written exactly
            ' as "0" or "0.00". For example, I2 = "", I3 = "10.00" and I4 = "0" sum to 10, and
            ' only I3 is emitted. Other spellings of zero, such as "0.0", are emitted.
            If Me._data.I2.Length > 0 And _
                    Me._data.I2.Trim <> "0" And Me._data.I2.Trim <> "0.00" Then
                text &= String.Concat("I2", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.I2.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.I3.Length > 0 And _
                    Me._data.I3.Trim <> "0" And Me._data.I3.Trim <> "0.00" Then
                text &= String.Concat("I3", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.I3.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.I4.Length > 0 And _
                    Me._data.I4.Trim <> "0" And Me._data.I4.Trim <> "0.00" Then
                text &= String.Concat("I4", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.I4.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.I5.Length > 0 And _
                    Me._data.I5.Trim <> "0" And Me._data.I5.Trim <> "0.00" Then
                text &= String.Concat("I5", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.I5.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.I6.Length > 0 And _
                    Me._data.I6.Trim <> "0" And Me._data.I6.Trim <> "0.00" Then
                text &= String.Concat("I6", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.I6.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.I7.Length > 0 And _
                    Me._data.I7.Trim <> "0" And Me._data.I7.Trim <> "0.00" Then
                text &= String.Concat("I7", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.I7.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.I8.Length > 0 And _
                    Me._data.I8.Trim <> "0" And Me._data.I8.Trim <> "0.00" Then
                text &= String.Concat("I8", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.I8.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
        End If

        '
        ' J
        '
        If Me._data.J1.Length > 0 Then
            text &= String.Concat("J1", Me._dataConfig.DataSeparator.Trim, Me._data.J1.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If
        If CDec(If(Me._data.J2.Trim.Length = 0, "0.00", Me._data.J2)) + _
                CDec(If(Me._data.J3.Trim.Length = 0, "0.00", Me._data.J3)) + _
                CDec(If(Me._data.J4.Trim.Length = 0, "0.00", Me._data.J4)) + _
                CDec(If(Me._data.J5.Trim.Length = 0, "0.00", Me._data.J5)) + _
                CDec(If(Me._data.J6.Trim.Length = 0, "0.00", Me._data.J6)) + _
                CDec(If(Me._data.J7.Trim.Length = 0, "0.00", Me._data.J7)) + _
                CDec(If(Me._data.J8.Trim.Length = 0, "0.00", Me._data.J8)) <> 0 Then
            If Me._data.J2.Length > 0 And _
                    Me._data.J2.Trim <> "0" And Me._data.J2.Trim <> "0.00" Then
                text &= String.Concat("J2", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.J2.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.J3.Length > 0 And _
                    Me._data.J3.Trim <> "0" And Me._data.J3.Trim <> "0.00" Then
                text &= String.Concat("J3", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.J3.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.J4.Length > 0 And _
                    Me._data.J4.Trim <> "0" And Me._data.J4.Trim <> "0.00" Then
                text &= String.Concat("J4", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.J4.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.J5.Length > 0 And _
                    Me._data.J5.Trim <> "0" And Me._data.J5.Trim <> "0.00" Then
                text &= String.Concat("J5", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.J5.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.J6.Length > 0 And _
                    Me._data.J6.Trim <> "0" And Me._data.J6.Trim <> "0.00" Then
                text &= String.Concat("J6", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.J6.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.J7.Length > 0 And _
                    Me._data.J7.Trim <> "0" And Me._data.J7.Trim <> "0.00" Then
                text &= String.Concat("J7", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.J7.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.J8.Length > 0 And _
                    Me._data.J8.Trim <> "0" And Me._data.J8.Trim <> "0.00" Then
                text &= String.Concat("J8", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.J8.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
        End If

        '
        ' K
        '
        If Me._data.K1.Length > 0 Then
            ' The K group repeats the J pattern: K1 is tested on its own, and K2 to K8 sit behind
            ' the non-zero sum test.
            text &= String.Concat("K1", Me._dataConfig.DataSeparator.Trim, Me._data.K1.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If
        If CDec(If(Me._data.K2.Trim.Length = 0, "0.00", Me._data.K2)) + _
                CDec(If(Me._data.K3.Trim.Length = 0, "0.00", Me._data.K3)) + _
                CDec(If(Me._data.K4.Trim.Length = 0, "0.00", Me._data.K4)) + _
                CDec(If(Me._data.K5.Trim.Length = 0, "0.00", Me._data.K5)) + _
                CDec(If(Me._data.K6.Trim.Length = 0, "0.00", Me._data.K6)) + _
                CDec(If(Me._data.K7.Trim.Length = 0, "0.00", Me._data.K7)) + _
                CDec(If(Me._data.K8.Trim.Length = 0, "0.00", Me._data.K8)) <> 0 Then
            If Me._data.K2.Length > 0 And _
                    Me._data.K2.Trim <> "0" And Me._data.K2.Trim <> "0.00" Then
                text &= String.Concat("K2", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.K2.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.K3.Length > 0 And _
                    Me._data.K3.Trim <> "0" And Me._data.K3.Trim <> "0.00" Then
                text &= String.Concat("K3", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.K3.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.K4.Length > 0 And _
                    Me._data.K4.Trim <> "0" And Me._data.K4.Trim <> "0.00" Then
                text &= String.Concat("K4", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.K4.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.K5.Length > 0 And _
                    Me._data.K5.Trim <> "0" And Me._data.K5.Trim <> "0.00" Then
                text &= String.Concat("K5", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.K5.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.K6.Length > 0 And _
                    Me._data.K6.Trim <> "0" And Me._data.K6.Trim <> "0.00" Then
                text &= String.Concat("K6", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.K6.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.K7.Length > 0 And _
                    Me._data.K7.Trim <> "0" And Me._data.K7.Trim <> "0.00" Then
                text &= String.Concat("K7", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.K7.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
            If Me._data.K8.Length > 0 And _
                    Me._data.K8.Trim <> "0" And Me._data.K8.Trim <> "0.00" Then
                text &= String.Concat("K8", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.K8.Trim), Me._dataConfig.FieldSeparator.Trim)
            End If
        End If

        '
        ' L
        '
        If Me._data.L.Length > 0 Then
            ' L to P are formatted through _FormatDecimalValue whenever they are non-empty, with
            ' no zero filter, so a value of "0" is still emitted.
            text &= String.Concat("L", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.L.Trim), Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' M
        '
        If Me._data.M.Length > 0 Then
            text &= String.Concat("M", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.M.Trim), Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' N
        ' 
        If Me._data.N.Length > 0 Then
            text &= String.Concat("N", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.N.Trim), Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' O
        '
        If Me._data.O.Length > 0 Then
            text &= String.Concat("O", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.O.Trim), Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' P
        '
        If Me._data.P.Length > 0 Then
            text &= String.Concat("P", Me._dataConfig.DataSeparator.Trim, _FormatDecimalValue(Me._data.P.Trim), Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' Q
        '
        If Me._data.Q.Length > 0 Then
            ' Q, R and S are copied as trimmed text with no numeric formatting.
            text &= String.Concat("Q", Me._dataConfig.DataSeparator.Trim, Me._data.Q.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' R
        '
        If Me._data.R.Length > 0 Then
            text &= String.Concat("R", Me._dataConfig.DataSeparator.Trim, Me._data.R.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' S
        '
        If Me._data.S.Length > 0 Then
            text &= String.Concat("S", Me._dataConfig.DataSeparator.Trim, Me._data.S.Trim, Me._dataConfig.FieldSeparator.Trim)
        End If

        '
        ' Formatação final
        '
        If text.Trim.Length > 0 Then
            ' Removes the separator appended after the last field, so "A:1*B:2*" becomes
            ' "A:1*B:2". When the trimmed field separator is empty, this removes nothing.
            text = text.Substring(0, text.Length - Me._dataConfig.FieldSeparator.Trim.Length)
        End If

        ' No field produced any text, so the instance is marked invalid and GetMessageBytes and
        ' SaveMessageBytesToFile will refuse it from now on.
        If text.Trim.Length = 0 Then
            Me._errorMessage = "Empty Message!"
            Me._isValid = False
        End If

        Return text

    End Function

    ''' <summary>
    ''' Renders the message as a PNG image in memory and returns its bytes. It returns Nothing, with
    ''' _errorMessage set, when the instance is invalid or the message is empty.
    ''' </summary>
    Public Function GetMessageBytes() As Byte()

        If Not Me._isValid Then
            Me._errorMessage = "Validation Failed!"
            Return Nothing
        End If

        ' An empty result also clears _isValid and sets _errorMessage inside GetMessageText, and
        ' the assignment below then replaces that text.
        Dim text As String = Me.GetMessageText

        If String.Empty.Equals(text) Then
            Me._errorMessage = "Empty Message Text!"
            Return Nothing
        End If

        ' Lowest QR version accepted for the output; any smaller result is regenerated at this
        ' version.
        Dim minMessageVersion As Integer = 9

        Dim qrCodeGenerator As New QRCodeGenerator

        Dim ecLevel As QRCodeGenerator.ECCLevel
        ' Maps the configured ECC letter to the QRCoder level. The comparison is exact, so only
        ' the upper-case letters L, M, Q and H are mapped.
        Select Case Me._techConfig.ECC
            Case "L"
                ecLevel = QRCodeGenerator.ECCLevel.L
            Case "M"
                ecLevel = QRCodeGenerator.ECCLevel.M
            Case "Q"
                ecLevel = QRCodeGenerator.ECCLevel.Q
            Case "H"
                ecLevel = QRCodeGenerator.ECCLevel.H
        End Select

        ' Text of 180 characters or more is passed version -1, which lets QRCoder choose the
        ' smallest version that fits; shorter text uses the configured Version. The two False
        ' arguments leave UTF-8 forcing and the UTF-8 BOM off.
        Dim qrCodeData As QRCodeData = qrCodeGenerator. _
            CreateQrCode(text, _
                              ecLevel, _
                              False, _
                              False, _
                              QRCodeGenerator.EciMode.Default, _
                              If(text.Length >= 180, _
                                  -1, _
                                  Me._techConfig.Version))

        ' Any result below version 9 is rebuilt at exactly version 9 with ECC level M, whatever
        ' ECC was configured. For example, a 100-character message with a configured Version of 5
        ' first yields version 5 and is then regenerated at version 9, level M.
        If qrCodeData.Version < minMessageVersion Then
            qrCodeData = qrCodeGenerator. _
                CreateQrCode(text, _
                              QRCodeGenerator.ECCLevel.M, _
                              False, _
                              False, _
                              QRCodeGenerator.EciMode.Default, _
                              minMessageVersion)
        End If

        Dim qrCode As New QRCode(qrCodeData)
        ' Size is the number of pixels per QR module, the modules are drawn black on white, and
        ' True adds the quiet-zone border.
        Dim bitmap As Bitmap = qrCode.GetGraphic(Me._techConfig.Size, Color.Black, Color.White, True)
        Dim memoryStream As New System.IO.MemoryStream()

        bitmap.Save(memoryStream, System.Drawing.Imaging.ImageFormat.Png)

        ' The bytes are copied out of the stream before the stream, bitmap and QRCode are
        ' released.
        Dim bytes As Byte() = memoryStream.ToArray()
        memoryStream.Dispose()
        bitmap.Dispose()
        qrCode.Dispose()

        Return bytes

    End Function

    ''' <summary>
    ''' Builds the same image as GetMessageBytes and writes the bitmap to path. It returns False
    ''' when the instance is invalid, the message is empty or saving throws. The generation steps
    ''' are duplicated, so any change to version or ECC handling must be made in both methods.
    ''' </summary>
    Public Function SaveMessageBytesToFile(path As String) As Boolean

        If Not Me._isValid Then
            Me._errorMessage = "Validation Failed!"
            Return False
        End If

        ' As in GetMessageBytes, an empty message also leaves the instance invalid.
        Dim text As String = Me.GetMessageText

        If String.Empty.Equals(text) Then
            Me._errorMessage = "Empty Message Text!"
            Return False
        End If

        Dim minMessageVersion As Integer = 9

        Dim generator As New QRCodeGenerator

        Dim ecLevel As QRCodeGenerator.ECCLevel
        Select Case Me._techConfig.ECC
            Case "L"
                ecLevel = QRCodeGenerator.ECCLevel.L
            Case "M"
                ecLevel = QRCodeGenerator.ECCLevel.M
            Case "Q"
                ecLevel = QRCodeGenerator.ECCLevel.Q
            Case "H"
                ecLevel = QRCodeGenerator.ECCLevel.H
        End Select

        Dim data As QRCodeData = generator. _
            CreateQrCode(text, _
                              ecLevel, _
                              False, _
                              False, _
                              QRCodeGenerator.EciMode.Default, _
                              If(text.Length >= 180, _
                                  -1, _
                                  Me._techConfig.Version))

        ' Same minimum-version rule as GetMessageBytes: results below version 9 are regenerated at
        ' version 9 with level M.
        If data.Version < minMessageVersion Then
            data = generator. _
                CreateQrCode(text, _
                              QRCodeGenerator.ECCLevel.M, _
                              False, _
                              False, _
                              QRCodeGenerator.EciMode.Default, _
                              minMessageVersion)
        End If

        Dim qrCode As New QRCode(data)
        Dim bitmap As Bitmap = qrCode.GetGraphic(Me._techConfig.Size, Color.Black, Color.White, True)

        ' Any exception from Save becomes a False result with _errorMessage unchanged. The Finally
        ' block releases the bitmap and QRCode whether or not the save succeeds.
        Try
            bitmap.Save(path)
        Catch ex As Exception
            Return False
        Finally
            bitmap.Dispose()
            qrCode.Dispose()
        End Try

        Return True

    End Function

End Class
