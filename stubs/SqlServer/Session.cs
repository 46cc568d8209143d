// Stands in for SQL Server: one client connection. It speaks TDS 7.4 to System.Data.SqlClient (PRELOGIN,
// LOGIN7, SQL batches, RPC sp_executesql, transaction manager requests, RESETCONNECTION, ATTENTION) and runs
// every statement on its own MariaDB connection, opened with the login's user, password and database.
using System.Collections.Concurrent;
using System.Net.Sockets;
using System.Numerics;
using System.Text;
using MySqlConnector;

sealed class Session
{
    static int lastId;
    readonly int id = Interlocked.Increment(ref lastId);
    readonly Stream net;
    int packetSize = 4096;
    byte packetId;
    MySqlConnection db;
    string user, password, database;
    long tx;                 // descriptor of the open client transaction, 0 = none
    string snapshot;         // database holding the tables as they were before the transaction's first DDL
    volatile bool attention;
    volatile MySqlCommand running;

    public Session(TcpClient client) { client.NoDelay = true; net = client.GetStream(); }

    public void Run()
    {
        try
        {
            var pre = Read();
            if (pre == null || pre.Value.type != 0x12) return;
            Send(PreloginReply(), 4);
            var login = Read();
            if (login == null || login.Value.type != 0x10 || !Login(login.Value.data)) return;
            var inbox = new BlockingCollection<(byte type, byte status, byte[] data)>();
            new Thread(() =>
            {
                try
                {
                    for (var m = Read(); m != null; m = Read())
                    {
                        if (m.Value.type == 6) { attention = true; try { running?.Cancel(); } catch { } }
                        inbox.Add(m.Value);
                    }
                }
                catch { }
                finally { inbox.CompleteAdding(); try { running?.Cancel(); } catch { } }
            }) { IsBackground = true }.Start();
            foreach (var m in inbox.GetConsumingEnumerable()) Handle(m.type, m.status, m.data);
        }
        catch (Exception ex) when (ex is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception ex) { Console.Error.WriteLine($"session {id}: {ex}"); }
        finally
        {
            try { if (tx != 0) Rollback(); } catch (Exception ex) { Console.Error.WriteLine($"session {id}: {ex.Message}"); }
            db?.Dispose();
            net.Dispose();
        }
    }

    void Handle(byte type, byte status, byte[] d)
    {
        var w = new W();
        if (type == 6) { attention = false; Done(w, 0xFD, 0x20, 0, 0); Send(w.Bytes, 4); return; }
        if (attention) return;   // cancelled before it started; the ATTENTION that follows is answered
        if ((status & 0x08) != 0 && tx != 0) Rollback();   // RESETCONNECTION
        int p = d.Length >= 4 ? BitConverter.ToInt32(d, 0) : 0;   // skip ALL_HEADERS
        switch (type)
        {
            case 0x01:
                if (Run(w, Encoding.Unicode.GetString(d, p, d.Length - p), new List<MySqlParameter>(), 0xFD)) Done(w, 0xFD, 0, 0, 0);
                break;
            case 0x03: Rpc(w, d, p); break;
            case 0x0E: Transaction(w, d, p); break;
            // Bulk load and any other request type that a real server accepts get error 50000
            // here.
            default: Error(w, 50000, 16, $"TDS request type {type} is not supported."); Done(w, 0xFD, 2, 0, 0); break;
        }
        if (!attention) Send(w.Bytes, 4);
    }

    // ---------- login ----------

    byte[] PreloginReply()
    {
        // VERSION 15.0.2000, ENCRYPTION = ENCRYPT_NOT_SUP, INSTOPT = 0 (ok), THREADID, MARS = off
        byte[][] opts = { new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, BitConverter.GetBytes(id), new byte[] { 0 } };
        // The reply always refuses encryption and MARS. A client whose connection string requires
        // either cannot connect, unlike with a real server.
        var w = new W();
        int off = opts.Length * 5 + 1;
        for (int i = 0; i < opts.Length; i++) { w.B((byte)i); w.BE16(off); w.BE16(opts[i].Length); off += opts[i].Length; }
        w.B(0xFF);
        foreach (var o in opts) w.Raw(o);
        return w.Bytes;
    }

    bool Login(byte[] d)
    {
        packetSize = Math.Clamp(BitConverter.ToInt32(d, 8), 512, 32767);
        string Str(int at) => Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, at), BitConverter.ToUInt16(d, at + 2) * 2);
        // Only SQL logins work here. The name and password go straight to MariaDB, so a login that
        // asks for Windows authentication arrives with an empty name and ends with error 18456.
        user = Str(40);
        var pw = new byte[BitConverter.ToUInt16(d, 46) * 2];
        Array.Copy(d, BitConverter.ToUInt16(d, 44), pw, 0, pw.Length);
        for (int i = 0; i < pw.Length; i++) { int b = pw[i] ^ 0xA5; pw[i] = (byte)((b << 4 | b >> 4) & 0xFF); }
        password = Encoding.Unicode.GetString(pw);
        database = Str(68);
        var w = new W();
        try { db = Db.Open(user, password, database); }
        catch (MySqlException ex)
        {
            if (ex.Number == 1049 || ex.Number == 1044)
                Error(w, 4060, 11, $"Cannot open database \"{database}\" requested by the login. The login failed.");
            Error(w, 18456, 14, $"Login failed for user '{user}'.");
            Done(w, 0xFD, 2, 0, 0);
            Send(w.Bytes, 4);
            return false;
        }
        var collation = Db.Collation;
        EnvChange(w, 1, database, "master");
        EnvChange(w, 7, collation, Array.Empty<byte>());
        EnvChange(w, 2, "us_english", "");
        var prog = "Microsoft SQL Server";
        w.B(0xAD); w.U16(1 + 4 + 1 + prog.Length * 2 + 4);
        w.B(1); w.Raw(new byte[] { 0x74, 0, 0, 4 }); w.BVar(prog); w.Raw(new byte[] { 15, 0, 0x07, 0xD0 });
        EnvChange(w, 4, packetSize.ToString(), "4096");
        Done(w, 0xFD, 0, 0, 0);
        Send(w.Bytes, 4);
        return true;
    }

    // ---------- requests ----------

    void Rpc(W w, byte[] d, int p)
    {
        int nameLen = BitConverter.ToUInt16(d, p); p += 2;
        string proc;
        if (nameLen == 0xFFFF) { proc = BitConverter.ToUInt16(d, p) == 10 ? "sp_executesql" : "#" + BitConverter.ToUInt16(d, p); p += 2; }
        else { proc = Encoding.Unicode.GetString(d, p, nameLen * 2); p += nameLen * 2; }
        p += 2;   // option flags
        var values = new List<(string name, object value)>();
        while (p < d.Length && d[p] != 0x80 && d[p] != 0xFF)
        {
            int n = d[p++];
            string name = Encoding.Unicode.GetString(d, p, n * 2); p += n * 2;
            p++;  // status flags
            values.Add((name, Param.Read(d, ref p)));
        }
        // Only sp_executesql runs. Stored procedures and the other numbered system procedures,
        // which a real server executes, end with error 2812.
        if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) || values.Count == 0)
        {
            Error(w, 2812, 16, $"Could not find stored procedure '{proc}'.");
            Done(w, 0xFE, 2, 0, 0);
            return;
        }
        // The second sp_executesql argument, the parameter declaration list, is skipped. Each
        // value keeps the type it was sent with, instead of the declared type that a real server
        // applies.
        var prms = values.Skip(2).Select(v => new MySqlParameter(v.name, v.value ?? DBNull.Value)).ToList();
        bool ok = Run(w, (string)values[0].value, prms, 0xFF);
        w.B(0x79); w.I32(ok ? 0 : 1);   // RETURNSTATUS
        Done(w, 0xFE, ok ? 0 : 2, 0, 0);
    }

    void Transaction(W w, byte[] d, int p)
    {
        int request = BitConverter.ToUInt16(d, p);
        try
        {
            var old = BitConverter.GetBytes(tx);
            switch (request)
            {
                // The isolation level carried in the request is not applied. The session stays at
                // the READ-COMMITTED level that Db.Open sets.
                case 5:   // TM_BEGIN_XACT
                    Db.Exec(db, "SET autocommit = 0");
                    tx = ((long)id << 32) + Environment.TickCount64 % 1000000 + 1;
                    EnvChange(w, 8, BitConverter.GetBytes(tx), Array.Empty<byte>());
                    break;
                case 7:   // TM_COMMIT_XACT
                    Db.Exec(db, "COMMIT; SET autocommit = 1");
                    tx = 0;
                    DropSnapshot();
                    EnvChange(w, 9, Array.Empty<byte>(), old);
                    break;
                case 8:   // TM_ROLLBACK_XACT
                    Rollback();
                    EnvChange(w, 10, Array.Empty<byte>(), old);
                    break;
                // Savepoints and the other transaction manager requests that a real server
                // supports get error 50000 here.
                default:
                    Error(w, 50000, 16, $"Transaction manager request {request} is not supported.");
                    Done(w, 0xFD, 2, 0, 0);
                    return;
            }
        }
        catch (MySqlException ex) { var (num, msg) = Db.Map(ex, ""); Error(w, num, 16, msg); Done(w, 0xFD, 2, 0, 0); return; }
        Done(w, 0xFD, 0, 0, 0);
    }

    // Runs a T-SQL command statement by statement. Returns false after an error or an attention.
    bool Run(W w, string tsql, List<MySqlParameter> prms, byte done)
    {
        List<string> statements;
        try { statements = Translator.Translate(tsql); }
        catch (Exception) { Error(w, 102, 15, "Incorrect syntax near '" + tsql.Trim() + "'."); Done(w, done, 2, 0, 0); return false; }
        foreach (var st in statements)
        {
            if (attention) return false;
            string verb = st.Split(' ', '\t', '\r', '\n', '(')[0].ToUpperInvariant();
            try
            {
                // Unlike SQL Server, other sessions see the DDL as soon as it runs, because
                // MariaDB commits it. The rows this transaction changed before it also become
                // visible, and only a later rollback puts the copied tables back.
                if (tx != 0 && verb is "CREATE" or "ALTER" or "DROP" or "RENAME" or "TRUNCATE") Snapshot();
                using var cmd = new MySqlCommand(st, db);
                foreach (var p in prms) cmd.Parameters.Add(p.Clone());
                running = cmd;
                using var r = cmd.ExecuteReader();
                bool rows = false;
                do
                {
                    if (r.FieldCount == 0) continue;
                    rows = true;
                    Done(w, done, 0x11, 0xC1, Result(w, r));
                } while (r.NextResult());
                if (!rows)
                {
                    int cur = verb switch { "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0 };
                    Done(w, done, cur == 0 ? 0x01 : 0x11, cur, cur == 0 ? 0 : r.RecordsAffected);
                }
            }
            catch (Exception ex) when (ex is MySqlException or OverflowException)
            {
                if (attention) return false;
                var (num, msg) = ex is MySqlException me ? Db.Map(me, st) : (8115, "Arithmetic overflow error converting expression to data type int.");
                Error(w, num, 16, msg);
                Done(w, done, 2, 0, 0);
                return false;
            }
            finally { running = null; }
        }
        return true;
    }

    // ---------- DDL inside a client transaction ----------
    // MariaDB commits before and after every DDL statement; SQL Server keeps DDL in the transaction.
    // Before the first DDL of a transaction the committed tables are copied to a side database, and a
    // rollback puts that copy back in place of the database's tables.

    void Snapshot()
    {
        if (snapshot != null) return;
        string name = $"{db.Database}_txsnap{id}";
        using var c = Db.Open(user, password, db.Database);
        var tables = Db.Tables(c, db.Database);
        Db.Exec(c, $"DROP DATABASE IF EXISTS `{name}`; CREATE DATABASE `{name}`");
        foreach (var t in tables)
            Db.Exec(c, $"CREATE TABLE `{name}`.`{t}` LIKE `{t}`; INSERT INTO `{name}`.`{t}` SELECT * FROM `{t}`");
        snapshot = name;
    }

    void Rollback()
    {
        Db.Exec(db, "ROLLBACK; SET autocommit = 1");
        tx = 0;
        if (snapshot == null) return;
        string me = db.Database;
        var now = Db.Tables(db, me);
        var saved = Db.Tables(db, snapshot);
        Db.Exec(db, "SET FOREIGN_KEY_CHECKS = 0");
        if (now.Count > 0) Db.Exec(db, "DROP TABLE " + string.Join(", ", now.Select(t => $"`{t}`")));
        if (saved.Count > 0) Db.Exec(db, "RENAME TABLE " + string.Join(", ", saved.Select(t => $"`{snapshot}`.`{t}` TO `{me}`.`{t}`")));
        Db.Exec(db, "SET FOREIGN_KEY_CHECKS = 1");
        DropSnapshot();
    }

    void DropSnapshot()
    {
        if (snapshot == null) return;
        Db.Exec(db, $"DROP DATABASE IF EXISTS `{snapshot}`");
        snapshot = null;
    }

    // ---------- results ----------

    enum T { Bit, Int1, Int2, Int4, Int8, Flt4, Flt8, Dec, DateTime, Date, Time, NVarChar, NVarCharMax }

    int Result(W w, MySqlDataReader r)
    {
        var cols = r.GetColumnSchema();
        var types = new (T t, byte prec, byte scale)[cols.Count];
        w.B(0x81); w.U16(cols.Count);
        for (int i = 0; i < cols.Count; i++)
        {
            var c = (MySqlDbColumn)cols[i];
            T t = c.ProviderType switch
            {
                MySqlDbType.Bit or MySqlDbType.Bool => T.Bit,
                MySqlDbType.Byte or MySqlDbType.UByte => T.Int1,
                MySqlDbType.Int16 or MySqlDbType.Year => T.Int2,
                MySqlDbType.UInt16 or MySqlDbType.Int24 or MySqlDbType.UInt24 or MySqlDbType.Int32 or MySqlDbType.Null => T.Int4,
                MySqlDbType.UInt32 => T.Int8,
                // BIGINT of an expression (COUNT(*), CAST(... AS INT), int arithmetic) is SQL Server's int
                MySqlDbType.Int64 or MySqlDbType.UInt64 => string.IsNullOrEmpty(c.BaseTableName) ? T.Int4 : T.Int8,
                MySqlDbType.Float => T.Flt4,
                MySqlDbType.Double => T.Flt8,
                MySqlDbType.Decimal or MySqlDbType.NewDecimal => T.Dec,
                MySqlDbType.DateTime or MySqlDbType.Timestamp => T.DateTime,
                MySqlDbType.Date or MySqlDbType.Newdate => T.Date,
                MySqlDbType.Time => T.Time,
                _ => (c.ColumnSize ?? int.MaxValue) <= 4000 ? T.NVarChar : T.NVarCharMax,
            };
            byte prec = (byte)Math.Clamp(c.NumericPrecision ?? 18, 1, 38), scale = (byte)Math.Min(c.NumericScale ?? 0, prec);
            types[i] = (t, prec, scale);
            w.I32(0); w.U16(0x09);   // nullable (SqlClient reads a NOT NULL column as the fixed-length type), updatability unknown
            switch (t)
            {
                case T.Bit: w.B(0x68); w.B(1); break;
                case T.Int1: w.B(0x26); w.B(1); break;
                case T.Int2: w.B(0x26); w.B(2); break;
                case T.Int4: w.B(0x26); w.B(4); break;
                case T.Int8: w.B(0x26); w.B(8); break;
                case T.Flt4: w.B(0x6D); w.B(4); break;
                case T.Flt8: w.B(0x6D); w.B(8); break;
                case T.Dec: w.B(0x6A); w.B(DecLen(prec)); w.B(prec); w.B(scale); break;
                case T.DateTime: w.B(0x6F); w.B(8); break;
                case T.Date: w.B(0x28); break;
                case T.Time: w.B(0x29); w.B(7); break;
                case T.NVarChar: w.B(0xE7); w.U16(Math.Max(2, (c.ColumnSize ?? 4000) * 2)); w.Raw(Db.Collation); break;
                case T.NVarCharMax: w.B(0xE7); w.U16(0xFFFF); w.Raw(Db.Collation); break;
            }
            w.BVar(c.ColumnName);
        }
        int count = 0;
        while (r.Read())
        {
            w.B(0xD1);
            for (int i = 0; i < types.Length; i++)
            {
                var (t, prec, scale) = types[i];
                object v = r.IsDBNull(i) ? null : r.GetValue(i);
                if (v == null)
                {
                    if (t == T.NVarChar) w.U16(0xFFFF);
                    else if (t == T.NVarCharMax) w.I64(-1);
                    else w.B(0);
                    continue;
                }
                switch (t)
                {
                    case T.Bit: w.B(1); w.B((byte)(Convert.ToUInt64(v) != 0 ? 1 : 0)); break;
                    case T.Int1: w.B(1); w.B(Convert.ToByte(v)); break;
                    case T.Int2: w.B(2); w.Raw(BitConverter.GetBytes(Convert.ToInt16(v))); break;
                    case T.Int4: w.B(4); w.I32(Convert.ToInt32(v)); break;
                    case T.Int8: w.B(8); w.I64(Convert.ToInt64(v)); break;
                    case T.Flt4: w.B(4); w.Raw(BitConverter.GetBytes(Convert.ToSingle(v))); break;
                    case T.Flt8: w.B(8); w.Raw(BitConverter.GetBytes(Convert.ToDouble(v))); break;
                    case T.Dec:
                    {
                        var bits = decimal.GetBits(Math.Round(Convert.ToDecimal(v), scale));
                        var m = new BigInteger((uint)bits[0]) | new BigInteger((uint)bits[1]) << 32 | new BigInteger((uint)bits[2]) << 64;
                        int e = (bits[3] >> 16) & 0xFF;
                        m = e <= scale ? m * BigInteger.Pow(10, scale - e) : m / BigInteger.Pow(10, e - scale);
                        byte len = DecLen(prec);
                        var mag = new byte[len - 1];
                        m.ToByteArray(true).AsSpan().CopyTo(mag);
                        w.B(len); w.B((byte)(bits[3] < 0 ? 0 : 1)); w.Raw(mag);
                        break;
                    }
                    case T.DateTime:
                    {
                        var dt = (DateTime)v;
                        long ticks = (long)Math.Round(dt.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond);
                        int days = (int)(dt.Date - new DateTime(1900, 1, 1)).TotalDays;
                        if (ticks >= 300L * 86400) { days++; ticks = 0; }
                        w.B(8); w.I32(days); w.I32((int)ticks);
                        break;
                    }
                    case T.Date:
                    {
                        int days = (int)(((DateTime)v).Date.Ticks / TimeSpan.TicksPerDay);
                        w.B(3); w.Raw(BitConverter.GetBytes(days).AsSpan(0, 3).ToArray());
                        break;
                    }
                    case T.Time: w.B(5); w.Raw(BitConverter.GetBytes(((TimeSpan)v).Ticks).AsSpan(0, 5).ToArray()); break;
                    default:
                    {
                        // Byte arrays, which a real server would return as binary columns, come
                        // back here as text decoded as UTF-8.
                        var s = Encoding.Unicode.GetBytes(v is byte[] b ? Encoding.UTF8.GetString(b) : Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture));
                        if (t == T.NVarChar) { w.U16(s.Length); w.Raw(s); }
                        else { w.I64(s.Length); if (s.Length > 0) { w.I32(s.Length); w.Raw(s); } w.I32(0); }
                        break;
                    }
                }
            }
            count++;
        }
        return count;
    }

    static byte DecLen(byte prec) => (byte)(prec <= 9 ? 5 : prec <= 19 ? 9 : prec <= 28 ? 13 : 17);

    // ---------- tokens ----------

    static void Done(W w, byte token, int status, int curCmd, long count)
    {
        w.B(token); w.U16(status); w.U16(curCmd); w.I64(count);
    }

    static void Error(W w, int number, byte cls, string msg)
    {
        const string server = "SQLEXPRESS";
        w.B(0xAA); w.U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4);
        // State and line number are always 1 and the procedure name is empty, where a real server
        // reports the actual values.
        w.I32(number); w.B(1); w.B(cls); w.U16(msg.Length); w.Raw(Encoding.Unicode.GetBytes(msg)); w.BVar(server); w.BVar(""); w.I32(1);
    }

    static void EnvChange(W w, byte type, string now, string old)
    {
        w.B(0xE3); w.U16(1 + 1 + now.Length * 2 + 1 + old.Length * 2); w.B(type); w.BVar(now); w.BVar(old);
    }

    static void EnvChange(W w, byte type, byte[] now, byte[] old)
    {
        w.B(0xE3); w.U16(1 + 1 + now.Length + 1 + old.Length); w.B(type); w.B((byte)now.Length); w.Raw(now); w.B((byte)old.Length); w.Raw(old);
    }

    // ---------- packets ----------

    (byte type, byte status, byte[] data)? Read()
    {
        var ms = new MemoryStream();
        byte type = 0, status = 0;
        var h = new byte[8];
        for (bool first = true; ; first = false)
        {
            if (!Fill(h)) return null;
            var body = new byte[((h[2] << 8) | h[3]) - 8];
            if (!Fill(body)) return null;
            if (first) { type = h[0]; status = h[1]; }
            ms.Write(body);
            if ((h[1] & 1) != 0) return (type, status, ms.ToArray());
        }
    }

    bool Fill(byte[] buf)
    {
        for (int got = 0; got < buf.Length;)
        {
            int n = net.Read(buf, got, buf.Length - got);
            if (n <= 0) return false;
            got += n;
        }
        return true;
    }

    void Send(byte[] data, byte type)
    {
        int max = packetSize - 8, off = 0;
        do
        {
            int n = Math.Min(max, data.Length - off);
            var pkt = new byte[n + 8];
            pkt[0] = type; pkt[1] = (byte)(off + n >= data.Length ? 1 : 0);
            pkt[2] = (byte)((n + 8) >> 8); pkt[3] = (byte)(n + 8); pkt[4] = 0; pkt[5] = (byte)(50 + id % 200); pkt[6] = ++packetId;
            Array.Copy(data, off, pkt, 8, n);
            net.Write(pkt);
            off += n;
        } while (off < data.Length);
        net.Flush();
    }
}

/// <summary>Little-endian TDS token writer.</summary>
sealed class W
{
    readonly MemoryStream m = new();
    public byte[] Bytes => m.ToArray();
    public void B(byte b) => m.WriteByte(b);
    public void Raw(byte[] b) => m.Write(b);
    public void U16(int v) { m.WriteByte((byte)v); m.WriteByte((byte)(v >> 8)); }
    public void BE16(int v) { m.WriteByte((byte)(v >> 8)); m.WriteByte((byte)v); }
    public void I32(int v) => m.Write(BitConverter.GetBytes(v));
    public void I64(long v) => m.Write(BitConverter.GetBytes(v));
    public void BVar(string s) { B((byte)s.Length); Raw(Encoding.Unicode.GetBytes(s)); }
}

/// <summary>Reads one RPC parameter value (TYPE_INFO + data) as the .NET value SqlClient sent.</summary>
static class Param
{
    public static object Read(byte[] d, ref int p)
    {
        byte type = d[p++];
        switch (type)
        {
            case 0xE7: case 0xEF:   // NVARCHAR / NCHAR
            {
                int max = BitConverter.ToUInt16(d, p); p += 2 + 5;
                if (max == 0xFFFF)   // PLP
                {
                    long total = BitConverter.ToInt64(d, p); p += 8;
                    if (total == -1) return null;
                    var ms = new MemoryStream();
                    for (int n; (n = BitConverter.ToInt32(d, p)) != 0; p += 4 + n) ms.Write(d, p + 4, n);
                    p += 4;
                    return Encoding.Unicode.GetString(ms.ToArray());
                }
                int len = BitConverter.ToUInt16(d, p); p += 2;
                if (len == 0xFFFF) return null;
                p += len;
                return Encoding.Unicode.GetString(d, p - len, len);
            }
            case 0x63:   // NTEXT (a long @stmt)
            {
                p += 4 + 5;
                int len = BitConverter.ToInt32(d, p); p += 4;
                if (len == -1) return null;
                p += len;
                return Encoding.Unicode.GetString(d, p - len, len);
            }
            case 0x26: case 0x68: case 0x6D: case 0x6F:   // INTN, BITN, FLTN, DATETIMN
            {
                p++;
                int len = d[p++];
                p += len;
                int at = p - len;
                return (type, len) switch
                {
                    (_, 0) => null,
                    (0x26, 1) => d[at],
                    (0x26, 2) => BitConverter.ToInt16(d, at),
                    (0x26, 4) => BitConverter.ToInt32(d, at),
                    (0x26, 8) => BitConverter.ToInt64(d, at),
                    (0x68, _) => d[at] != 0,
                    (0x6D, 4) => BitConverter.ToSingle(d, at),
                    (0x6D, 8) => BitConverter.ToDouble(d, at),
                    (0x6F, 8) => new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(d, at))
                                     .AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, at + 4) * 10 / 3.0)),
                    (0x6F, 4) => new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, at)).AddMinutes(BitConverter.ToUInt16(d, at + 2)),
                    _ => throw new NotSupportedException($"parameter type 0x{type:X2}/{len}")
                };
            }
            case 0x6A: case 0x6C:   // DECIMALN / NUMERICN
            {
                p += 2;
                byte scale = d[p++];
                int len = d[p++];
                if (len == 0) return null;
                bool positive = d[p] == 1;
                var m = new BigInteger(d.AsSpan(p + 1, len - 1), true);
                p += len;
                var v = (decimal)m / (decimal)BigInteger.Pow(10, scale);
                return positive ? v : -v;
            }
            case 0x28:   // DATEN
            {
                int len = d[p++];
                if (len == 0) return null;
                p += 3;
                return new DateTime((d[p - 3] | d[p - 2] << 8 | d[p - 1] << 16) * TimeSpan.TicksPerDay);
            }
            case 0x29:   // TIMEN
            {
                byte scale = d[p++];
                int len = d[p++];
                if (len == 0) return null;
                long v = 0;
                for (int i = len - 1; i >= 0; i--) v = v << 8 | d[p + i];
                p += len;
                return TimeSpan.FromTicks(v * (long)Math.Pow(10, 7 - scale));
            }
            // VARCHAR, VARBINARY, UNIQUEIDENTIFIER, MONEY, DATETIME2 and any other unlisted type,
            // which a real server accepts, throw here. Rpc does not catch the exception, so it
            // ends the whole session.
            default: throw new NotSupportedException($"parameter type 0x{type:X2}");
        }
    }
}
