// Stand-in for Microsoft SQL Server: one client connection (prelogin, login, batches, RPC,
// transactions, attention, reset-connection).
using System.Net.Sockets;
using System.Numerics;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

sealed partial class Session
{
    public readonly Server Server;
    readonly TcpClient _client;
    TdsStream _tds;
    readonly object _sync = new object();
    static int _nextSpid = 51;
    public readonly int Spid = Interlocked.Increment(ref _nextSpid);
    public string LoginDb = "master", CurrentDb = "master", User = "";
    SqliteConnection _conn;
    string _connDb;
    public bool InTran;
    long _tranId;

    public Session(Server server, TcpClient client) { Server = server; _client = client; }

    public void Run()
    {
        Server.Register(this);
        try
        {
            _tds = new TdsStream(_client.GetStream());
            while (true)
            {
                var m = _pending ?? _tds.Read();
                _pending = null;
                if (m == null) break;
                switch (m.Type)
                {
                    case 18: PreLogin(); break;
                    case 16: if (!Login(m.Data)) return; break;
                    case 6: Reply(w => w.Done(0xFD, TokenWriter.DoneAttn, 0, 0)); break;
                    case 1: case 3: case 14:
                        lock (_sync) Request(m);
                        break;
                    default:
                        Reply(w => { w.Message(true, 4002, 16, "The incoming tabular data stream (TDS) protocol stream is incorrect.", ServerName); w.Done(0xFD, TokenWriter.DoneError, 0, 0); });
                        break;
                }
            }
        }
        catch (IOException) { }
        catch (SocketException) { }
        catch (ObjectDisposedException) { }
        finally
        {
            lock (_sync) { if (InTran) TryExec("ROLLBACK"); InTran = false; CloseConnection(); }
            Server.Unregister(this);
            _client.Close();
        }
    }

    public static string ServerName => Environment.MachineName;

    void Reply(Action<TokenWriter> body)
    {
        var w = new TokenWriter();
        body(w);
        _tds.Write(4, w.ToArray());
    }

    void PreLogin()
    {
        // VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS
        var opts = new (byte token, byte[] data)[]
        {
            (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }),
            (1, new byte[] { 2 }),
            (2, new byte[] { 0 }),
            (3, new byte[0]),
            (4, new byte[] { 0 }),
        };
        var ms = new MemoryStream();
        int off = opts.Length * 5 + 1;
        foreach (var (token, data) in opts)
        {
            ms.WriteByte(token);
            ms.WriteByte((byte)(off >> 8)); ms.WriteByte((byte)off);
            ms.WriteByte((byte)(data.Length >> 8)); ms.WriteByte((byte)data.Length);
            off += data.Length;
        }
        ms.WriteByte(0xFF);
        foreach (var (_, data) in opts) ms.Write(data);
        _tds.Write(4, ms.ToArray());
    }

    bool Login(byte[] data)
    {
        var r = new TdsReader(data);
        r.Pos = 8;
        int packetSize = r.I32();
        string Field(int at)
        {
            r.Pos = at;
            int ib = r.U16(), cch = r.U16();
            return Encoding.Unicode.GetString(data, ib, cch * 2);
        }
        // Only the user name and database are read; the password is never checked and any user is
        // accepted, where SQL Server authenticates the login and answers error 18456 when it
        // fails.
        User = Field(40);
        string db = Field(68);
        if (string.IsNullOrEmpty(db)) db = "master";
        if (!Server.Exists(db))
        {
            Reply(w =>
            {
                w.Message(true, 4060, 11, $"Cannot open database \"{db}\" requested by the login. The login failed.", ServerName);
                w.Message(true, 18456, 14, $"Login failed for user '{User}'.", ServerName);
                w.Done(0xFD, TokenWriter.DoneError, 0, 0);
            });
            return false;
        }
        LoginDb = CurrentDb = db;
        if (packetSize < 512 || packetSize > 32767) packetSize = 4096;
        Reply(w =>
        {
            w.EnvChange(1, CurrentDb, "master");
            w.Message(false, 5701, 0, $"Changed database context to '{CurrentDb}'.", ServerName);
            w.EnvChangeBytes(7, TokenWriter.Collation, new byte[0]);
            w.EnvChange(2, "us_english", "");
            w.LoginAck();
            w.EnvChange(4, packetSize.ToString(), "4096");
            w.Done(0xFD, 0, 0, 0);
        });
        _tds.PacketSize = packetSize;
        return true;
    }

    // ---- attention: a request that runs long is watched for the client's attention (cancel or
    // timeout), which interrupts SQLite and is acknowledged with DONE_ATTN ----

    volatile bool _attention, _requestDone;
    volatile TdsMessage _pending;
    readonly object _watchLock = new object();
    readonly ManualResetEventSlim _watchEnded = new ManualResetEventSlim(true);

    void WatchAttention()
    {
        lock (_watchLock)
        {
            if (_requestDone) return;
            _watchEnded.Reset();
        }
        try
        {
            var sock = _client.Client;
            while (!_requestDone)
            {
                if (!sock.Poll(20000, SelectMode.SelectRead)) continue;
                if (sock.Available == 0) return;
                var m = _tds.Read();
                if (m == null) return;
                if (m.Type != 6) { _pending = m; return; }
                _attention = true;
                var c = _conn;
                if (c != null) SQLitePCL.raw.sqlite3_interrupt(c.Handle);
            }
        }
        catch (Exception) { }
        finally { _watchEnded.Set(); }
    }

    void Request(TdsMessage m)
    {
        var w = new TokenWriter();
        _attention = false;
        _requestDone = false;
        // The watcher only starts when this timer fires, so an attention sent in the first 200 ms
        // of a request is not read until the request has finished, whereas SQL Server can cancel
        // the statement at once.
        using (new Timer(_ => WatchAttention(), null, 200, Timeout.Infinite))
        {
            try { Execute(m, w); }
            finally
            {
                lock (_watchLock) _requestDone = true;
                _watchEnded.Wait();
            }
        }
        if (_attention)
        {
            // the client drops what the cancelled request produced and waits for this acknowledgement
            w = new TokenWriter();
            w.Done(0xFD, TokenWriter.DoneAttn, 0, 0);
        }
        _tds.Write(4, w.ToArray());
    }

    void Execute(TdsMessage m, TokenWriter w)
    {
        if ((m.Status & 0x18) != 0) ResetSession(w);
        var r = new TdsReader(m.Data);
        try
        {
            r.SkipAllHeaders();
            switch (m.Type)
            {
                case 1: new Executor(this, w, false).RunBatch(r.Rest(), new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase)); break;
                case 3: Rpc(r, w); break;
                case 14: TransactionManager(r, w); break;
            }
        }
        catch (Exception e)
        {
            // Any exception that is not a SqlError is reported under number 50000 with class 16,
            // instead of the specific error number SQL Server would send.
            w.Message(true, e is SqlError se ? se.Number : 50000, 16, e.Message, ServerName);
            w.Done(m.Type == 3 ? (byte)0xFE : (byte)0xFD, TokenWriter.DoneError, 0, 0);
        }
    }

    void ResetSession(TokenWriter w)
    {
        if (InTran) { TryExec("ROLLBACK"); InTran = false; }
        CloseConnection();
        w.EnvChangeBytes(18, new byte[0], new byte[0]);
        if (!CurrentDb.Equals(LoginDb, StringComparison.OrdinalIgnoreCase))
        {
            w.EnvChange(1, LoginDb, CurrentDb);
            CurrentDb = LoginDb;
        }
    }

    void TransactionManager(TdsReader r, TokenWriter w)
    {
        int type = r.U16();
        var id = BitConverter.GetBytes(_tranId);
        switch (type)
        {
            case 5: // begin
                if (!InTran) { Exec("BEGIN IMMEDIATE"); InTran = true; }
                _tranId++;
                w.EnvChangeBytes(8, BitConverter.GetBytes(_tranId), new byte[0]);
                break;
            case 7: // commit
                if (InTran) Exec("COMMIT");
                InTran = false;
                w.EnvChangeBytes(9, new byte[0], id);
                break;
            case 8: // rollback
                if (InTran) TryExec("ROLLBACK");
                InTran = false;
                w.EnvChangeBytes(10, new byte[0], id);
                break;
            // A save point request is acknowledged with DONE but records nothing, so a later
            // rollback cannot return to it as it can in SQL Server.
            case 9: // save point
                break;
            default:
                w.Message(true, 8522, 16, "Distributed transactions are not supported by this server.", ServerName);
                w.Done(0xFD, TokenWriter.DoneError, 0, 0);
                return;
        }
        w.Done(0xFD, 0, 0, 0);
    }

    // Called by the executor when a batch opens or commits a transaction itself.
    public void TransactionChanged(TokenWriter w, bool begun)
    {
        if (begun) { _tranId++; w.EnvChangeBytes(8, BitConverter.GetBytes(_tranId), new byte[0]); }
        else w.EnvChangeBytes(9, new byte[0], BitConverter.GetBytes(_tranId));
    }

    // ---- the SQLite connection of the current database ----

    public SqliteConnection Connection
    {
        get
        {
            if (_conn != null && _connDb == CurrentDb) return _conn;
            CloseConnection();
            if (!Server.Exists(CurrentDb))
                throw new SqlError(4060, $"Cannot open database \"{CurrentDb}\" requested by the login. The login failed.");
            var c = new SqliteConnection($"Data Source={Server.PathOf(CurrentDb)};Mode=ReadWrite;Pooling=False;Default Timeout=20");
            c.Open();
            Functions.Register(c);
            using (var cmd = c.CreateCommand())
            {
                cmd.CommandText = "PRAGMA busy_timeout = 20000; PRAGMA case_sensitive_like = OFF;";
                cmd.ExecuteNonQuery();
            }
            _conn = c;
            _connDb = CurrentDb;
            return c;
        }
    }

    readonly HashSet<string> _attached = new HashSet<string>(StringComparer.OrdinalIgnoreCase);

    // Another database named as db.dbo.object is attached to this connection under its own name.
    public string Attach(string db)
    {
        if (_attached.Contains(db)) return db.ToLowerInvariant();
        if (!Server.Exists(db)) throw new SqlError(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.");
        using (var cmd = Connection.CreateCommand())
        {
            cmd.CommandText = "ATTACH DATABASE @path AS \"" + db.ToLowerInvariant().Replace("\"", "\"\"") + "\"";
            cmd.Parameters.AddWithValue("@path", Server.PathOf(db));
            cmd.ExecuteNonQuery();
        }
        _attached.Add(db);
        return db.ToLowerInvariant();
    }

    public void CloseConnection()
    {
        _attached.Clear();
        if (_conn == null) return;
        try { _conn.Close(); _conn.Dispose(); } catch { }
        _conn = null;
        _connDb = null;
    }

    public void ReleaseDatabase(string db)
    {
        if (!Monitor.TryEnter(_sync, 5000)) return;
        try
        {
            if (_connDb != null && (_connDb.Equals(db, StringComparison.OrdinalIgnoreCase) || _attached.Contains(db)))
            {
                if (InTran) TryExec("ROLLBACK");
                InTran = false;
                CloseConnection();
            }
        }
        finally { Monitor.Exit(_sync); }
    }

    void Exec(string sql)
    {
        using var cmd = Connection.CreateCommand();
        cmd.CommandText = sql;
        cmd.ExecuteNonQuery();
    }

    void TryExec(string sql)
    {
        try { if (_conn != null) { using var cmd = _conn.CreateCommand(); cmd.CommandText = sql; cmd.ExecuteNonQuery(); } } catch { }
    }

    // ---- RPC ----

    void Rpc(TdsReader r, TokenWriter w)
    {
        while (r.More)
        {
            int nameLen = r.U16();
            string proc;
            if (nameLen == 0xFFFF)
            {
                int id = r.U16();
                proc = id switch { 10 => "sp_executesql", 11 => "sp_prepare", 12 => "sp_execute", 13 => "sp_prepexec", 15 => "sp_unprepare", _ => "proc#" + id };
            }
            else proc = r.Ucs2(nameLen);
            r.U16(); // option flags
            var pars = new List<(string name, object value)>();
            while (r.More)
            {
                byte next = r.Peek();
                if (next == 0x80 || next == 0xFF || next == 0xFE) { r.U8(); break; }
                string pname = r.BVarchar();
                r.U8(); // status
                pars.Add((pname, ParamReader.ReadValue(r)));
            }
            var ex = new Executor(this, w, true);
            if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            {
                var stmt = pars.Count > 0 ? Values.ToText(pars[0].value) : "";
                var dict = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
                // The parameter-definition string in the second parameter is skipped, so the
                // declared names and types are never checked against the values the way SQL Server
                // checks them.
                foreach (var p in pars.Skip(2)) dict[p.name.TrimStart('@')] = p.value;
                ex.RunBatch(stmt, dict);
            }
            else ex.RunProcedureCall(proc, pars);
        }
    }
}

static class ParamReader
{
    static readonly DateTime Epoch1900 = new DateTime(1900, 1, 1);

    static byte[] Plp(TdsReader r)
    {
        ulong total = r.U64();
        if (total == ulong.MaxValue) return null;
        var ms = new MemoryStream();
        while (true)
        {
            uint n = r.U32();
            if (n == 0) break;
            ms.Write(r.Bytes((int)n));
        }
        return ms.ToArray();
    }

    static TimeSpan Time(TdsReader r, int n, int scale)
    {
        var b = r.Bytes(n);
        ulong v = 0;
        for (int i = n - 1; i >= 0; i--) v = (v << 8) | b[i];
        for (int i = scale; i < 7; i++) v *= 10;
        return TimeSpan.FromTicks((long)v);
    }

    static DateTime Date3(TdsReader r)
    {
        var b = r.Bytes(3);
        return DateTime.MinValue.AddDays(b[0] | (b[1] << 8) | (b[2] << 16));
    }

    static int TimeLen(int scale) => scale <= 2 ? 3 : scale <= 4 ? 4 : 5;

    public static object ReadValue(TdsReader r)
    {
        byte type = r.U8();
        switch (type)
        {
            case 0x1F: return null;
            case 0x30: return (long)r.U8();
            case 0x32: return r.U8() != 0;
            case 0x34: return (long)(short)r.U16();
            case 0x38: return (long)r.I32();
            case 0x7F: return r.I64();
            case 0x3B: return (double)BitConverter.Int32BitsToSingle(r.I32());
            case 0x3E: return BitConverter.Int64BitsToDouble(r.I64());
            case 0x3D: { int days = r.I32(); uint t = r.U32(); return Epoch1900.AddDays(days).AddMilliseconds(Math.Round(t / 0.3)); }
            case 0x3A: { int days = r.U16(); int min = r.U16(); return Epoch1900.AddDays(days).AddMinutes(min); }
            case 0x3C: { long hi = r.I32(); long lo = r.U32(); return ((hi << 32) | lo) / 10000m; }
            case 0x7A: return r.I32() / 10000m;
            case 0x24: case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F:
            {
                r.U8();
                int len = r.U8();
                if (len == 0) return null;
                switch (type)
                {
                    case 0x24: return new Guid(r.Bytes(16));
                    case 0x68: return r.U8() != 0;
                    case 0x26: return len switch { 1 => (long)r.U8(), 2 => (long)(short)r.U16(), 4 => (long)r.I32(), _ => r.I64() };
                    case 0x6D: return len == 4 ? (double)BitConverter.Int32BitsToSingle(r.I32()) : BitConverter.Int64BitsToDouble(r.I64());
                    case 0x6E:
                        if (len == 4) return r.I32() / 10000m;
                        { long hi = r.I32(); long lo = r.U32(); return ((hi << 32) | lo) / 10000m; }
                    default:
                        if (len == 4) { int days = r.U16(); int min = r.U16(); return Epoch1900.AddDays(days).AddMinutes(min); }
                        { int days = r.I32(); uint t = r.U32(); return Epoch1900.AddDays(days).AddMilliseconds(Math.Round(t / 0.3)); }
                }
            }
            case 0x6A: case 0x6C:
            {
                r.U8(); r.U8(); int scale = r.U8();
                int len = r.U8();
                if (len == 0) return null;
                int sign = r.U8();
                var mag = r.Bytes(len - 1);
                var big = new BigInteger(mag, isUnsigned: true);
                decimal d = (decimal)big;
                for (int i = 0; i < scale; i++) d /= 10m;
                return sign == 0 ? -d : d;
            }
            case 0x28: { int len = r.U8(); return len == 0 ? null : Date3(r); }
            case 0x29: { int scale = r.U8(); int len = r.U8(); return len == 0 ? null : Time(r, len, scale); }
            case 0x2A:
            {
                int scale = r.U8(); int len = r.U8();
                if (len == 0) return null;
                var t = Time(r, len - 3, scale);
                return Date3(r).Add(t);
            }
            case 0x2B:
            {
                int scale = r.U8(); int len = r.U8();
                if (len == 0) return null;
                var t = Time(r, len - 5, scale);
                var d = Date3(r).Add(t);
                int offset = (short)r.U16();
                // The wire value holds UTC time, and adding the offset turns it into local time
                // that is returned without any offset, while SQL Server keeps the datetimeoffset
                // together with its offset.
                return d.AddMinutes(offset);
            }
            case 0xA5: case 0xAD: case 0xA7: case 0xAF: case 0xE7: case 0xEF:
            {
                int max = r.U16();
                bool chars = type is 0xA7 or 0xAF or 0xE7 or 0xEF;
                if (chars) r.Bytes(5);
                byte[] b;
                if (max == 0xFFFF) b = Plp(r);
                else { int len = r.U16(); b = len == 0xFFFF ? null : r.Bytes(len); }
                if (b == null) return null;
                if (!chars) return b;
                return type is 0xE7 or 0xEF ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b);
            }
            case 0x23: case 0x63: case 0x22:
            {
                r.I32();
                if (type != 0x22) r.Bytes(5);
                int len = r.I32();
                if (len < 0) return null;
                var b = r.Bytes(len);
                return type == 0x22 ? b : type == 0x63 ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b);
            }
            default:
                throw new SqlError(8009, $"The incoming parameter type 0x{type:X2} is not supported by this server.");
        }
    }
}
