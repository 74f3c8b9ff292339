// Stand-in for Microsoft SQL Server: one TDS connection ([MS-TDS] 7.4), without encryption.
// It answers PRELOGIN, LOGIN7, SQL batches, RPC requests, transaction-manager requests and
// attention, and leaves the SQL itself to Engine.
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn;

public sealed class TdsSession
{
    readonly TcpClient _client;
    readonly string _dataDir;
    NetworkStream _net;
    Engine _engine;
    int _packetSize = 4096;
    readonly TdsWriter _out = new();

    public TdsSession(TcpClient client, string dataDir) { _client = client; _dataDir = dataDir; }

    public void Run()
    {
        try
        {
            _client.NoDelay = true;
            _net = _client.GetStream();
            while (true)
            {
                var (type, status, data) = ReadMessage();
                if (data == null) break;
                if ((status & 0x18) != 0) _engine?.Reset((status & 0x10) != 0);   // RESETCONNECTION(SKIPTRAN)
                switch (type)
                {
                    case 18: PreLogin(); break;
                    case 16: Login(data); break;
                    case 1: SqlBatch(data); break;
                    case 3: Rpc(data); break;
                    case 14: TransactionManager(data); break;
                    case 6: _out.Done(0xFD, 0x20, 0, 0); break;
                    default: _out.Error(0, 16, $"unsupported TDS message type {type}"); _out.Done(0xFD, 0x02, 0, 0); break;
                }
                Flush();
            }
        }
        catch (IOException) { }
        catch (SocketException) { }
        catch (Exception ex) { Console.Error.WriteLine(ex); }
        finally { _engine?.Dispose(); _client.Close(); }
    }

    (byte type, byte status, byte[] data) ReadMessage()
    {
        var ms = new MemoryStream();
        var header = new byte[8];
        byte type = 0, first = 0;
        bool start = true;
        while (true)
        {
            if (!ReadExact(header, 8)) return (0, 0, null);
            int len = (header[2] << 8) | header[3];
            var body = new byte[len - 8];
            if (!ReadExact(body, body.Length)) return (0, 0, null);
            if (start) { type = header[0]; first = header[1]; start = false; }
            ms.Write(body);
            if ((header[1] & 0x01) != 0) return (type, first, ms.ToArray());
        }
    }

    bool ReadExact(byte[] buf, int n)
    {
        int got = 0;
        while (got < n)
        {
            int r = _net.Read(buf, got, n - got);
            if (r <= 0) return false;
            got += r;
        }
        return true;
    }

    void Flush()
    {
        var data = _out.TakeBytes();
        int max = _packetSize - 8, pos = 0;
        byte id = 1;
        do
        {
            int n = Math.Min(max, data.Length - pos);
            // Bytes 4 and 5 carry a fixed SPID of 51 on every connection, whereas SQL Server gives
            // each session its own SPID.
            var hdr = new byte[8] { 4, (byte)(pos + n >= data.Length ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 51, id++, 0 };
            _net.Write(hdr);
            _net.Write(data, pos, n);
            pos += n;
        } while (pos < data.Length);
        _net.Flush();
    }

    void PreLogin()
    {
        // VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS
        var opts = new (byte token, byte[] value)[]
        {
            (0, new byte[] { 16, 0, 0x10, 0x7A, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }),
            (3, new byte[] { 0, 0, 0, 0 }), (4, new byte[] { 0 }),
        };
        int offset = opts.Length * 5 + 1;
        var head = new List<byte>(); var body = new List<byte>();
        foreach (var (token, value) in opts)
        {
            head.Add(token); head.Add((byte)(offset >> 8)); head.Add((byte)offset);
            head.Add((byte)(value.Length >> 8)); head.Add((byte)value.Length);
            body.AddRange(value); offset += value.Length;
        }
        head.Add(0xFF);
        _out.Raw(head.ToArray()); _out.Raw(body.ToArray());
    }

    void Login(byte[] d)
    {
        int requested = BitConverter.ToInt32(d, 8);
        string Field(int at) => Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, at), BitConverter.ToUInt16(d, at + 2) * 2);
        // The user name and password are never read, so any login succeeds once the database
        // opens, unlike SQL Server, which authenticates it.
        string db = Field(68);
        if (db.Length == 0) db = "master";
        _packetSize = requested >= 512 && requested <= 32767 ? requested : 4096;
        try { _engine = new Engine(_dataDir, db); }
        catch (Exception ex)
        {
            _out.Error(4060, 11, $"Cannot open database \"{db}\" requested by the login. {ex.Message}");
            _out.Done(0xFD, 0x02, 0, 0);
            return;
        }
        _out.EnvChange(1, db, "master");
        _out.EnvChangeBytes(7, Tds.Collation, Array.Empty<byte>());
        _out.EnvChange(2, "us_english", "");
        _out.LoginAck();
        _out.EnvChange(4, _packetSize.ToString(), "4096");
        _out.Done(0xFD, 0, 0, 0);
    }

    static int SkipHeaders(byte[] d) => BitConverter.ToInt32(d, 0);

    void SqlBatch(byte[] d)
    {
        int p = SkipHeaders(d);
        string sql = Encoding.Unicode.GetString(d, p, d.Length - p);
        Guard(false, () => _engine.Locked(() => _engine.Execute(sql, new Dictionary<string, Var>(StringComparer.OrdinalIgnoreCase), _out, false)));
        _out.Done(0xFD, 0, 0, 0);
    }

    // Runs one request; an error becomes an ERROR token and a DONE with the error bit.
    bool Guard(bool inProc, Action a)
    {
        try { a(); return true; }
        catch (Exception ex)
        {
            var se = ex as SqlError;
            _out.Error(se?.Number ?? 50000, se?.Class ?? 16, ex.Message);
            _out.Done((byte)(inProc ? 0xFF : 0xFD), 0x02 | 0x01, 0, 0);
            return false;
        }
    }

    void Rpc(byte[] d)
    {
        var r = new TdsReader(d, SkipHeaders(d));
        while (!r.End)
        {
            string proc; int procId = 0;
            int nameLen = r.UShort();
            if (nameLen == 0xFFFF) { procId = r.UShort(); proc = ""; }
            else proc = r.Chars(nameLen);
            r.UShort(); // option flags
            var args = new List<Var>();
            while (!r.End && r.Peek() != 0x80 && r.Peek() != 0xFF)
            {
                string name = r.Chars(r.Byte());
                byte status = r.Byte();
                var type = r.ReadType();
                object value = r.Value(type);
                args.Add(new Var { Name = name, Type = type.ToSqlType(), Value = value, Output = (status & 1) != 0 });
            }
            var outputs = new List<Var>();
            int ret = 0;
            bool ok = Guard(true, () => _engine.Locked(() => ret = _engine.Rpc(procId, proc, args, outputs, _out)));
            if (ok)
            {
                _out.ReturnStatus(ret);
                int ordinal = 0;
                foreach (var v in outputs) _out.ReturnValue(ordinal++, v);
            }
            bool last = r.End;
            _out.Done(0xFE, (ushort)(last ? 0 : 1), 0, 0);
            if (!last) r.Byte();
        }
    }

    void TransactionManager(byte[] d)
    {
        var r = new TdsReader(d, SkipHeaders(d));
        int req = r.UShort();
        Guard(false, () =>
        {
            switch (req)
            {
                case 5: // begin (isolation level and name are not used)
                    _engine.BeginTran();
                    _out.EnvChangeBytes(8, BitConverter.GetBytes(_engine.TranId), Array.Empty<byte>());
                    break;
                case 7: // commit
                case 8: // rollback
                {
                    long old = _engine.TranId;
                    if (req == 7) _engine.Commit(); else _engine.Rollback();
                    _out.EnvChangeBytes((byte)(req == 7 ? 9 : 10), Array.Empty<byte>(), BitConverter.GetBytes(old));
                    break;
                }
                default:
                    // Save point (9), promotion (6) and distributed-transaction requests end here
                    // with an error, while SQL Server serves them.
                    throw new SqlError($"unsupported transaction manager request {req}");
            }
            _out.Done(0xFD, 0, 0, 0);
        });
    }
}

public sealed class SqlError : Exception
{
    public int Number { get; }
    public byte Class { get; }
    public SqlError(string message, int number = 50000, byte cls = 16) : base(message) { Number = number; Class = cls; }
}
