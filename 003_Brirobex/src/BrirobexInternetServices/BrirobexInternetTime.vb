' Internet clock check: asks the time servers of setting NtpServers (SNTP over UDP, RFC 4330) for
' the time and compares it with this computer's clock.
Imports System.Net
Imports System.Net.Sockets

Namespace Global.BrirobexInternetServices

    Public Class BrirobexInternetTime

        Private Const NtpPort As Integer = 123
        Private Const TimeoutMs As Integer = 3000
        ''' <summary>
        ''' Largest difference, in seconds, between the local and the internet clock that still
        ''' counts as in sync.
        ''' </summary>
        Private Const MaxDifferenceSeconds As Double = 30
        Private Shared ReadOnly NtpEpoch As New DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc)

        Private ReadOnly _ntpServers As String()

        ''' <summary>
        ''' The servers that answered the last FilterServers, in the order of the setting.
        ''' </summary>
        Public Property NtpFilteredServers As String() = New String() {}

        ''' <summary>
        ''' One line per server tried by the last FilterServers: its answer or its error.
        ''' </summary>
        Public Property NtpServersDebug As String() = New String() {}

        ''' <summary>
        ''' The last error; Nothing when the last step went well.
        ''' </summary>
        Public Property Exception As System.Exception

        ''' <summary>
        ''' Servers are "host" or "host:port", separated by ';', ',' or blanks.
        ''' </summary>
        Public Sub New()
            _ntpServers = Global.Brirobex.My.MySettings.Default.NtpServers.Split(New Char() {";"c, ","c, " "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
        End Sub

        ''' <summary>
        ''' Asks every configured server once and keeps those that answered. False when none did.
        ''' </summary>
        Public Function FilterServers() As Boolean
            Me.Exception = Nothing
            Dim answered As New List(Of String)
            Dim debug As New List(Of String)

            For Each server As String In _ntpServers
                Try
                    Dim serverTime As DateTime = QueryServer(server)
                    answered.Add(server)
                    debug.Add($"{server} - OK - {serverTime:yyyy-MM-dd HH:mm:ss.fff} UTC")
                Catch ex As System.Exception
                    Me.Exception = ex
                    debug.Add($"{server} - {ex.Message}")
                End Try
            Next

            NtpFilteredServers = answered.ToArray()
            NtpServersDebug = debug.ToArray()

            If NtpFilteredServers.Length = 0 Then
                If Me.Exception Is Nothing Then
                    Me.Exception = New System.Exception("Não existem servidores de hora configurados!")
                End If
                Return False
            End If
            Me.Exception = Nothing
            Return True
        End Function

        ''' <summary>
        ''' The internet time (UTC) from the first filtered server that answers, or
        ''' DateTime.MinValue (and Exception) when none does.
        ''' </summary>
        Public ReadOnly Property GetUTC As DateTime
            Get
                Me.Exception = Nothing
                For Each server As String In NtpFilteredServers
                    Try
                        Return QueryServer(server)
                    Catch ex As System.Exception
                        Me.Exception = ex
                    End Try
                Next
                If Me.Exception Is Nothing Then
                    Me.Exception = New System.Exception("Nenhum servidor de hora respondeu!")
                End If
                Return DateTime.MinValue
            End Get
        End Property

        ''' <summary>
        ''' True when the local clock is within 30 seconds of the internet time. False when it is
        ''' not, or when no time could be had (then Exception is set).
        ''' </summary>
        Public Function IsLocalAndInternetDateTimeSync() As Boolean
            Dim internetUtc As DateTime = GetUTC
            If Me.Exception IsNot Nothing Then Return False
            Return Math.Abs((DateTime.UtcNow - internetUtc).TotalSeconds) <= MaxDifferenceSeconds
        End Function

        ''' <summary>
        ''' One SNTP exchange: a client request (version 3, mode 3), then the server's transmit
        ''' time corrected by half the round trip.
        ''' </summary>
        Private Shared Function QueryServer(ByVal server As String) As DateTime
            Dim host As String = server
            Dim port As Integer = NtpPort
            Dim colon As Integer = server.LastIndexOf(":"c)
            If colon > 0 AndAlso server.IndexOf(":"c) = colon Then
                host = server.Substring(0, colon)
                port = Integer.Parse(server.Substring(colon + 1))
            End If

            Dim address As IPAddress = Dns.GetHostAddresses(host).First(Function(a) a.AddressFamily = AddressFamily.InterNetwork OrElse a.AddressFamily = AddressFamily.InterNetworkV6)
            Dim request(47) As Byte
            request(0) = &H1B

            Using client As New UdpClient(address.AddressFamily)
                client.Client.ReceiveTimeout = TimeoutMs
                client.Connect(address, port)
                Dim sentAt As DateTime = DateTime.UtcNow
                client.Send(request, request.Length)
                Dim remote As New IPEndPoint(IPAddress.Any, 0)
                Dim answer As Byte() = client.Receive(remote)
                Dim receivedAt As DateTime = DateTime.UtcNow

                If answer.Length < 48 Then
                    Throw New System.Exception("Resposta do servidor de hora incompleta!")
                End If
                Dim mode As Integer = answer(0) And &H7
                Dim stratum As Integer = answer(1)
                If mode <> 4 OrElse stratum = 0 Then
                    Throw New System.Exception("O servidor de hora recusou o pedido!")
                End If
                Return ReadTimestamp(answer, 40).AddTicks((receivedAt - sentAt).Ticks \ 2)
            End Using
        End Function

        ''' <summary>
        ''' A 64-bit NTP timestamp (big-endian seconds and fraction since 1900) as UTC time.
        ''' </summary>
        Private Shared Function ReadTimestamp(ByVal data As Byte(), ByVal offset As Integer) As DateTime
            Dim seconds As ULong = 0
            Dim fraction As ULong = 0
            For i As Integer = 0 To 3
                seconds = (seconds << 8) Or data(offset + i)
                fraction = (fraction << 8) Or data(offset + 4 + i)
            Next
            Dim milliseconds As Double = seconds * 1000.0 + fraction * 1000.0 / 4294967296.0
            Return NtpEpoch.AddMilliseconds(milliseconds)
        End Function

    End Class

End Namespace
