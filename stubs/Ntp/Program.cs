// Stand-in for the internet time servers (NTP), which cannot be reached here: a small SNTP server
// (RFC 4330) on UDP at 127.0.0.1 that answers each client request with this machine's clock,
// shifted by an optional number of seconds (to try a clock that is out of step).
//
//   dotnet Ntp.dll <port> [<offsetSeconds>]     (default port 12300)
using System.Net;
using System.Net.Sockets;

int port = args.Length > 0 ? int.Parse(args[0]) : 12300;
double offsetSeconds = args.Length > 1 ? double.Parse(args[1], System.Globalization.CultureInfo.InvariantCulture) : 0;
var epoch = new DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc);

using var server = new UdpClient(new IPEndPoint(IPAddress.Loopback, port));
Console.WriteLine($"listening on 127.0.0.1:{port}");

void WriteTimestamp(byte[] packet, int offset, DateTime utc)
{
    double seconds = (utc - epoch).TotalSeconds;
    ulong whole = (ulong)Math.Floor(seconds);
    ulong fraction = (ulong)((seconds - whole) * 4294967296.0);
    for (int i = 0; i < 4; i++)
    {
        packet[offset + i] = (byte)(whole >> (24 - 8 * i));
        packet[offset + 4 + i] = (byte)(fraction >> (24 - 8 * i));
    }
}

while (true)
{
    IPEndPoint client = new(IPAddress.Any, 0);
    byte[] request = server.Receive(ref client);
    DateTime received = DateTime.UtcNow.AddSeconds(offsetSeconds);
    // Only client requests (mode 3) of 48 bytes or more are answered.
    if (request.Length < 48 || (request[0] & 0x7) != 3) continue;

    var reply = new byte[48];
    int version = (request[0] >> 3) & 0x7;
    reply[0] = (byte)((version << 3) | 4);       // no leap warning, client's version, mode 4 (server)
    reply[1] = 1;                                  // stratum 1: a primary reference
    reply[2] = request[2];                         // poll interval
    reply[3] = unchecked((byte)-20);               // precision, about 1 microsecond
    "LOCL"u8.CopyTo(reply.AsSpan(12));             // reference identifier: the local clock
    WriteTimestamp(reply, 16, received);           // reference time
    Array.Copy(request, 40, reply, 24, 8);         // originate time = the client's transmit time
    WriteTimestamp(reply, 32, received);           // receive time
    WriteTimestamp(reply, 40, DateTime.UtcNow.AddSeconds(offsetSeconds)); // transmit time
    server.Send(reply, reply.Length, client);
}
