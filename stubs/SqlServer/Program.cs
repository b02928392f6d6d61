// Stands in for SQL Server: a small TDS server on 127.0.0.1 for System.Data.SqlClient. It hands each
// T-SQL statement to SQLite and returns what SQLite returns, and runs the stored procedures that the
// schema script defines (CREATE PROCEDURE name @a ..., @b ... AS body).
// Usage: SqlServer <database file> <schema script> [port]   (port 1433 by default)
// The schema script runs only when the database file is empty; its procedures are read at every start.
using System.Data;
using System.Globalization;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

static class Server
{
    public static SqliteConnection Db;
    public static readonly object Gate = new object();
    public static readonly Dictionary<string, (string[] Names, string Body)> Procs = new(StringComparer.OrdinalIgnoreCase);

    static readonly Regex ProcDef = new(@"^\s*CREATE\s+PROC(?:EDURE)?\s+(?:\[?dbo\]?\.)?\[?(\w+)\]?(.*?)\bAS\b(.*)$",
        RegexOptions.Singleline | RegexOptions.IgnoreCase);

    static void Main(string[] args)
    {
        Db = new SqliteConnection("Data Source=" + args[0]);
        Db.Open();
        var empty = (long)new SqliteCommand("SELECT COUNT(*) FROM sqlite_master", Db).ExecuteScalar() == 0;
        var script = Regex.Replace(File.ReadAllText(args[1]), @"^\s*--[^\n]*", "", RegexOptions.Multiline);
        foreach (var batch in Regex.Split(script, @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
        {
            var m = ProcDef.Match(batch);
            if (m.Success)
                Procs[m.Groups[1].Value] = (Regex.Matches(m.Groups[2].Value, @"@\w+").Select(p => p.Value).ToArray(), m.Groups[3].Value);
            else if (empty)
                new Session(null).Run(batch, new(), Session.Done);
        }
        var port = args.Length > 2 ? int.Parse(args[2]) : 1433;
        // Listens on the loopback address only, where SQL Server listens on whatever addresses it
        // is configured for.
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine("Listening on 127.0.0.1:" + port);
        while (true)
        {
            var client = listener.AcceptTcpClient();
            client.NoDelay = true;
            new Thread(() => { using (client) new Session(client.GetStream()).Serve(); }) { IsBackground = true }.Start();
        }
    }
}

class Session
{
    enum Kind { Int, BigInt, Bit, Float, Text, Max }

    internal const byte Done = 0xFD, DoneProc = 0xFE, DoneInProc = 0xFF;
    const int More = 0x01, Error = 0x02, Count = 0x10;
    // SQL_Latin1_General_CP1_CI_AS
    static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
    static readonly Regex SetOption = new(@"\GSET\s+\w+\s+(?:ON|OFF)\b", RegexOptions.IgnoreCase);
    static readonly Regex Call = new(@"^(EXEC(?:UTE)?\s+)?(?:\[?dbo\]?\.)?\[?(\w+)\]?(?:\s+(.*))?$",
        RegexOptions.Singleline | RegexOptions.IgnoreCase);

    readonly Stream net;
    readonly MemoryStream buffer = new();
    readonly BinaryWriter o;
    bool fmtOnly, browse;

    public Session(Stream net)
    {
        this.net = net;
        o = new BinaryWriter(buffer);
    }

    public void Serve()
    {
        try
        {
            while (true)
            {
                var msg = Read(out var type, out var status);
                // A reset-connection status clears only fmtOnly and browse here; SQL Server resets
                // the whole session state.
                if ((status & 0x08) != 0) fmtOnly = browse = false;
                buffer.SetLength(0);
                // Every session takes this one lock, so requests run one at a time, where SQL
                // Server runs sessions concurrently.
                lock (Server.Gate)
                {
                    if (type == 0x12) PreLogin();
                    else if (type == 0x10) Login(msg);
                    else if (type == 0x06) Finish(Done, 0x20);
                    else if (type == 0x01)
                    {
                        var headers = BitConverter.ToInt32(msg, 0);
                        var error = Guarded(() => Run(Encoding.Unicode.GetString(msg, headers, msg.Length - headers), new(), Done));
                        Finish(Done, error);
                    }
                    else if (type == 0x03)
                    {
                        var error = Guarded(() => Rpc(msg));
                        o.Write((byte)0x79);
                        o.Write(0);
                        Finish(DoneProc, error);
                    }
                    else Finish(Done, Guarded(() => throw new Exception("Request type " + type + " is not supported.")));
                }
                Send();
            }
        }
        catch (EndOfStreamException) { }
        catch (IOException) { }
    }

    byte[] Read(out byte type, out byte status)
    {
        var body = new MemoryStream();
        var header = new byte[8];
        do
        {
            net.ReadExactly(header);
            type = header[0];
            status = header[1];
            var data = new byte[((header[2] << 8) | header[3]) - 8];
            net.ReadExactly(data);
            body.Write(data);
        } while ((status & 0x01) == 0);
        return body.ToArray();
    }

    void Send()
    {
        var data = buffer.ToArray();
        int pos = 0;
        byte id = 1;
        do
        {
            // Packets are cut at 4096 bytes whatever packet size the client asked for at login.
            var n = Math.Min(4088, data.Length - pos);
            var packet = new byte[n + 8];
            packet[0] = 0x04;
            packet[1] = (byte)(pos + n == data.Length ? 1 : 0);
            packet[2] = (byte)((n + 8) >> 8);
            packet[3] = (byte)(n + 8);
            packet[6] = id++;
            Array.Copy(data, pos, packet, 8, n);
            net.Write(packet);
            pos += n;
        } while (pos < data.Length);
    }

    void PreLogin()
    {
        // VERSION, ENCRYPTION (not supported), INSTOPT, MARS (off)
        o.Write(new byte[] { 0x00, 0, 21, 0, 6, 0x01, 0, 27, 0, 1, 0x02, 0, 28, 0, 1, 0x04, 0, 29, 0, 1, 0xFF,
            11, 0, 8, 52, 0, 0, 2, 0, 0 });
    }

    /// <summary>
    /// Any login is accepted without checking user or password, and the requested database name is
    /// echoed back unchecked; SQL Server authenticates the login and refuses a database that does
    /// not exist.
    /// </summary>
    void Login(byte[] msg)
    {
        var database = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2);
        o.Write((byte)0xE3);
        o.Write((ushort)(3 + database.Length * 2));
        o.Write((byte)1);
        BVarChar(o, database);
        BVarChar(o, "");
        o.Write((byte)0xE3);
        o.Write((ushort)8);
        o.Write((byte)7);
        o.Write((byte)5);
        o.Write(Collation);
        o.Write((byte)0);
        const string name = "SQL Server stand-in";
        o.Write((byte)0xAD);
        o.Write((ushort)(10 + name.Length * 2));
        o.Write((byte)1);
        o.Write(new byte[] { 0x74, 0, 0, 4 });
        BVarChar(o, name);
        o.Write(new byte[] { 11, 0, 8, 52 });
        Finish(Done, 0);
    }

    void Rpc(byte[] msg)
    {
        var p = BitConverter.ToInt32(msg, 0);
        var nameLength = BitConverter.ToUInt16(msg, p);
        p += 2;
        string proc;
        if (nameLength == 0xFFFF)
        {
            proc = BitConverter.ToUInt16(msg, p) == 10 ? "sp_executesql" : "procedure id " + BitConverter.ToUInt16(msg, p);
            p += 2;
        }
        else
        {
            proc = Encoding.Unicode.GetString(msg, p, nameLength * 2);
            p += nameLength * 2;
        }
        p += 2;
        var values = new List<(string Name, object Value)>();
        while (p < msg.Length)
        {
            var name = Encoding.Unicode.GetString(msg, p + 1, msg[p] * 2);
            p += 2 + msg[p] * 2;
            values.Add((name, Value(msg, ref p)));
        }
        // Only sp_executesql can be called by RPC, so a procedure from the schema script called
        // this way still gets "Could not find stored procedure", where SQL Server would run it.
        if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            throw new Exception("Could not find stored procedure '" + proc + "'.");
        Run((string)values[0].Value, values.Skip(2).ToDictionary(v => v.Name, v => v.Value), DoneInProc);
    }

    static object Value(byte[] msg, ref int p)
    {
        var type = msg[p++];
        switch (type)
        {
            case 0x26: // INTN
            case 0x68: // BITN
            case 0x6D: // FLTN
                {
                    var n = msg[p + 1];
                    p += 2;
                    if (n == 0) return DBNull.Value;
                    object v = type == 0x68 ? msg[p] != 0
                        : type == 0x6D ? (n == 8 ? BitConverter.ToDouble(msg, p) : BitConverter.ToSingle(msg, p))
                        : n == 1 ? msg[p] : n == 2 ? BitConverter.ToInt16(msg, p) : n == 4 ? BitConverter.ToInt32(msg, p) : BitConverter.ToInt64(msg, p);
                    p += n;
                    return v;
                }
            case 0xE7: // NVARCHAR
            case 0xEF: // NCHAR
            case 0xA7: // VARCHAR
            case 0xAF: // CHAR
                {
                    var encoding = type >= 0xE7 ? Encoding.Unicode : Encoding.Latin1;
                    var max = BitConverter.ToUInt16(msg, p);
                    p += 7;
                    if (max == 0xFFFF)
                    {
                        if (BitConverter.ToUInt64(msg, p) == ulong.MaxValue) { p += 8; return DBNull.Value; }
                        p += 8;
                        var text = new MemoryStream();
                        for (int n; (n = BitConverter.ToInt32(msg, p)) != 0; p += n)
                        {
                            p += 4;
                            text.Write(msg, p, n);
                        }
                        p += 4;
                        return encoding.GetString(text.ToArray());
                    }
                    var length = BitConverter.ToUInt16(msg, p);
                    p += 2;
                    if (length == 0xFFFF) return DBNull.Value;
                    p += length;
                    return encoding.GetString(msg, p - length, length);
                }
            case 0x63: // NTEXT
            case 0x23: // TEXT
                {
                    p += 9;
                    var length = BitConverter.ToInt32(msg, p);
                    p += 4;
                    if (length < 0) return DBNull.Value;
                    p += length;
                    return (type == 0x63 ? Encoding.Unicode : Encoding.Latin1).GetString(msg, p - length, length);
                }
            // Parameter types outside the cases above are refused, where SQL Server also accepts
            // types such as datetime and varbinary.
            default:
                throw new Exception("Parameter type 0x" + type.ToString("X2") + " is not supported.");
        }
    }

    // Runs the action; an exception becomes an ERROR token, and the DONE status to send is returned.
    int Guarded(Action action)
    {
        try
        {
            action();
            return 0;
        }
        catch (Exception e)
        {
            var b = new MemoryStream();
            var w = new BinaryWriter(b);
            // Errors carry SQLite's error code, or 50000, and always severity 16, not the numbers
            // and severities SQL Server itself would report.
            w.Write(e is SqliteException s ? s.SqliteErrorCode : 50000);
            w.Write((byte)1);
            w.Write((byte)16);
            w.Write((ushort)e.Message.Length);
            w.Write(Encoding.Unicode.GetBytes(e.Message));
            BVarChar(w, "");
            BVarChar(w, "");
            w.Write(1);
            Token(0xAA, b);
            return Error;
        }
    }

    void Finish(byte token, int status) => WriteDone(token, status, 0, 0);

    void WriteDone(byte token, int status, int command, long count)
    {
        o.Write(token);
        o.Write((ushort)status);
        o.Write((ushort)command);
        o.Write(count);
    }

    // Runs each statement of a batch or procedure body; an error stops the rest.
    public void Run(string sql, Dictionary<string, object> args, byte done)
    {
        foreach (var statement in Split(sql))
        {
            if (SetOption.IsMatch(statement))
            {
                var parts = statement.Split((char[])null, StringSplitOptions.RemoveEmptyEntries);
                var on = parts[2].Equals("ON", StringComparison.OrdinalIgnoreCase);
                if (parts[1].Equals("FMTONLY", StringComparison.OrdinalIgnoreCase)) fmtOnly = on;
                if (parts[1].Equals("NO_BROWSETABLE", StringComparison.OrdinalIgnoreCase)) browse = on;
                WriteDone(done, More, 0, 0);
                continue;
            }
            var call = Call.Match(statement);
            // A schema procedure runs even without EXEC anywhere in a batch, and its body goes
            // statement by statement to SQLite with no T-SQL control flow such as IF or WHILE; SQL
            // Server lets EXEC be left out only on a batch's first statement.
            if (call.Success && Server.Procs.TryGetValue(call.Groups[2].Value, out var proc))
                Execute(call.Groups[2].Value, proc, call.Groups[3].Value, args, done);
            else if (call.Success && call.Groups[1].Success)
                throw new Exception("Could not find stored procedure '" + call.Groups[2].Value + "'.");
            else
                Query(Translate(statement), args, done);
        }
    }

    // The arguments are evaluated by SQLite as one SELECT list and bound to the parameters in order.
    void Execute(string name, (string[] Names, string Body) proc, string argText, Dictionary<string, object> args, byte done)
    {
        var values = new List<object>();
        if (argText.Trim().Length > 0)
        {
            using var command = Command("SELECT " + argText, args);
            using var reader = command.ExecuteReader();
            reader.Read();
            for (var i = 0; i < reader.FieldCount; i++) values.Add(reader.GetValue(i));
        }
        if (values.Count > proc.Names.Length)
            throw new Exception("Procedure or function " + name + " has too many arguments specified.");
        // Every parameter must be given here; SQL Server also accepts a call that leaves out
        // parameters that have defaults.
        if (values.Count < proc.Names.Length)
            throw new Exception("Procedure or function '" + name + "' expects parameter '" + proc.Names[values.Count] + "', which was not supplied.");
        Run(proc.Body, proc.Names.Zip(values).ToDictionary(a => a.First, a => a.Second), done);
    }

    static SqliteCommand Command(string sql, Dictionary<string, object> args)
    {
        var command = new SqliteCommand(sql, Server.Db);
        foreach (var a in args) command.Parameters.AddWithValue(a.Key, a.Value ?? DBNull.Value);
        return command;
    }

    /// <summary>
    /// Only int IDENTITY column types are rewritten; other T-SQL goes to SQLite unchanged, so
    /// syntax SQLite lacks fails here though SQL Server would run it.
    /// </summary>
    static string Translate(string sql) =>
        Regex.Replace(sql, @"\b(?:big|small|tiny)?int\s+IDENTITY\s*(?:\(\s*\d+\s*,\s*\d+\s*\))?", "INTEGER", RegexOptions.IgnoreCase);

    // Under SET FMTONLY ON the statement runs inside a savepoint that is rolled back, and no rows are sent.
    void Query(string sql, Dictionary<string, object> args, byte done)
    {
        // SQL Server under FMTONLY returns metadata without running the statement; here the
        // statement does run, and the rollback undoes its changes.
        if (fmtOnly) new SqliteCommand("SAVEPOINT fmtonly", Server.Db).ExecuteNonQuery();
        try
        {
            using var command = Command(sql, args);
            using var reader = command.ExecuteReader();
            if (reader.FieldCount == 0)
            {
                while (reader.NextResult()) { }
                WriteDone(done, More | (fmtOnly ? 0 : Count), 0, Math.Max(reader.RecordsAffected, 0));
                return;
            }
            var schema = reader.GetSchemaTable();
            var declared = Enumerable.Range(0, reader.FieldCount).Select(reader.GetDataTypeName).ToArray();
            var rows = new List<object[]>();
            while (reader.Read())
            {
                var row = new object[reader.FieldCount];
                reader.GetValues(row);
                rows.Add(row);
            }
            var kinds = declared.Select((d, i) => KindOf(d, rows, i)).ToArray();
            // NOT NULL numbers go as fixed-length types, as SqlClient reads them without a length byte.
            var fixedLength = kinds.Select((k, i) => k < Kind.Text && schema.Rows[i]["AllowDBNull"] is false).ToArray();
            Metadata(reader, schema, kinds, fixedLength);
            if (browse) BrowseInfo(reader, schema);
            if (!fmtOnly)
                foreach (var row in rows)
                {
                    o.Write((byte)0xD1);
                    for (var i = 0; i < row.Length; i++) WriteValue(kinds[i], fixedLength[i], row[i]);
                }
            WriteDone(done, More | (fmtOnly ? 0 : Count), 0xC1, rows.Count);
        }
        finally
        {
            if (fmtOnly) new SqliteCommand("ROLLBACK TO fmtonly; RELEASE fmtonly", Server.Db).ExecuteNonQuery();
        }
    }

    // A column's type follows the values SQLite returned; its declared type serves when it has none.
    static Kind KindOf(string declared, List<object[]> rows, int i)
    {
        var values = rows.Select(r => r[i]).Where(v => v is not DBNull).ToList();
        var name = declared.ToUpperInvariant();
        if (values.Any(v => v is string s && s.Length > 4000)) return Kind.Max;
        if (values.Any(v => v is not long && v is not double)) return Kind.Text;
        if (values.Any(v => v is double)) return Kind.Float;
        if (values.Count > 0)
            return name.Contains("BIT") ? Kind.Bit : values.Any(v => (long)v != (int)(long)v) ? Kind.BigInt : Kind.Int;
        return name.Contains("BIT") ? Kind.Bit : name.Contains("INT") ? Kind.Int
            : name.Contains("REAL") || name.Contains("FLOA") || name.Contains("DOUB") ? Kind.Float : Kind.Text;
    }

    void Metadata(SqliteDataReader reader, DataTable schema, Kind[] kinds, bool[] fixedLength)
    {
        o.Write((byte)0x81);
        o.Write((ushort)kinds.Length);
        for (var i = 0; i < kinds.Length; i++)
        {
            var column = schema.Rows[i];
            o.Write(0);
            o.Write((byte)((column["AllowDBNull"] is false ? 0 : 0x01) | (column["BaseTableName"] is string ? 0x08 : 0)));
            o.Write((byte)0);
            // Types come from KindOf, so any column that is not a whole number, float or bit goes
            // as NVARCHAR, where SQL Server sends each column's declared type, such as datetime or
            // decimal.
            switch (kinds[i])
            {
                case Kind.Int: o.Write(fixedLength[i] ? new byte[] { 0x38 } : new byte[] { 0x26, 4 }); break;
                case Kind.BigInt: o.Write(fixedLength[i] ? new byte[] { 0x7F } : new byte[] { 0x26, 8 }); break;
                case Kind.Bit: o.Write(fixedLength[i] ? new byte[] { 0x32 } : new byte[] { 0x68, 1 }); break;
                case Kind.Float: o.Write(fixedLength[i] ? new byte[] { 0x3E } : new byte[] { 0x6D, 8 }); break;
                default:
                    o.Write((byte)0xE7);
                    o.Write((ushort)(kinds[i] == Kind.Max ? 0xFFFF : 8000));
                    o.Write(Collation);
                    break;
            }
            BVarChar(o, reader.GetName(i));
        }
    }

    // TABNAME and COLINFO: each column's base table, base name and key flag, as SqlCommandBuilder needs.
    void BrowseInfo(SqliteDataReader reader, DataTable schema)
    {
        var tables = schema.Rows.Cast<DataRow>().Select(r => r["BaseTableName"]).OfType<string>().Distinct().ToList();
        var b = new MemoryStream();
        var w = new BinaryWriter(b);
        foreach (var table in tables)
        {
            w.Write((byte)1);
            w.Write((ushort)table.Length);
            w.Write(Encoding.Unicode.GetBytes(table));
        }
        Token(0xA4, b);
        b.SetLength(0);
        for (var i = 0; i < schema.Rows.Count; i++)
        {
            var column = schema.Rows[i];
            var table = column["BaseTableName"] as string;
            var baseName = column["BaseColumnName"] as string;
            var different = table != null && !string.Equals(baseName, reader.GetName(i), StringComparison.OrdinalIgnoreCase);
            w.Write((byte)(i + 1));
            w.Write((byte)(table == null ? 0 : tables.IndexOf(table) + 1));
            w.Write((byte)((table == null ? 0x04 : 0) | (column["IsKey"] is true ? 0x08 : 0) | (different ? 0x20 : 0)));
            if (different) BVarChar(w, baseName);
        }
        Token(0xA5, b);
    }

    // A token whose body is preceded by its length in bytes.
    void Token(byte token, MemoryStream body)
    {
        o.Write(token);
        o.Write((ushort)body.Length);
        o.Write(body.ToArray());
    }

    void WriteValue(Kind kind, bool fixedLength, object value)
    {
        var isNull = value is DBNull;
        switch (kind)
        {
            case Kind.Int:
            case Kind.BigInt:
            case Kind.Bit:
            case Kind.Float:
                if (isNull) { o.Write((byte)0); return; }
                if (!fixedLength) o.Write((byte)(kind == Kind.Int ? 4 : kind == Kind.Bit ? 1 : 8));
                if (kind == Kind.Int) o.Write((int)(long)value);
                if (kind == Kind.BigInt) o.Write((long)value);
                if (kind == Kind.Bit) o.Write((byte)((long)value != 0 ? 1 : 0));
                if (kind == Kind.Float) o.Write(Convert.ToDouble(value, CultureInfo.InvariantCulture));
                return;
        }
        // Binary values are sent as hexadecimal text rather than as varbinary.
        var bytes = isNull ? null : Encoding.Unicode.GetBytes(value is byte[] blob ? Convert.ToHexString(blob) : Convert.ToString(value, CultureInfo.InvariantCulture));
        if (kind == Kind.Text)
        {
            o.Write((ushort)(isNull ? 0xFFFF : bytes.Length));
            if (!isNull) o.Write(bytes);
            return;
        }
        o.Write(isNull ? ulong.MaxValue : (ulong)bytes.Length);
        if (isNull) return;
        if (bytes.Length > 0) { o.Write(bytes.Length); o.Write(bytes); }
        o.Write(0);
    }

    static void BVarChar(BinaryWriter w, string s)
    {
        w.Write((byte)s.Length);
        w.Write(Encoding.Unicode.GetBytes(s));
    }

    // Splits a batch into statements at semicolons and before each SET option (SqlClient appends
    // " SET FMTONLY OFF;" right after the command text); comments are dropped.
    static List<string> Split(string sql)
    {
        var list = new List<string>();
        var current = new StringBuilder();
        void Flush()
        {
            var s = current.ToString().Trim();
            if (s.Length > 0) list.Add(s);
            current.Clear();
        }
        for (var i = 0; i < sql.Length; i++)
        {
            var c = sql[i];
            var next = i + 1 < sql.Length ? sql[i + 1] : '\0';
            if (c == '\'' || c == '"' || c == '[')
            {
                var end = c == '[' ? ']' : c;
                var j = i + 1;
                while (j < sql.Length && (sql[j] != end || (j + 1 < sql.Length && sql[j + 1] == end)))
                    j += sql[j] == end ? 2 : 1;
                current.Append(sql, i, Math.Min(j + 1, sql.Length) - i);
                i = j;
            }
            else if (c == '-' && next == '-')
            {
                var j = sql.IndexOf('\n', i);
                i = j < 0 ? sql.Length : j;
                current.Append('\n');
            }
            else if (c == '/' && next == '*')
            {
                var j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal);
                i = j < 0 ? sql.Length : j + 1;
                current.Append(' ');
            }
            else if (c == ';') Flush();
            else if ((i == 0 || !(char.IsLetterOrDigit(sql[i - 1]) || sql[i - 1] == '_' || sql[i - 1] == '@')) && SetOption.Match(sql, i) is { Success: true } m)
            {
                Flush();
                list.Add(m.Value);
                i += m.Length - 1;
            }
            else current.Append(c);
        }
        Flush();
        return list;
    }
}
