// Stands in for SQL Server (Express, instance SQLEXPRESS) for TP: a TDS 7.4 server on 127.0.0.1:1433 that
// runs the program's T-SQL on the local MariaDB (127.0.0.1:3306), plus the SQL Server Browser answer on
// UDP 1434 so that "127.0.0.1\SQLEXPRESS" resolves to port 1433.
//   SqlServer                                 serve
//   SqlServer --load <database> <script.sql>  run a T-SQL script (batches split on GO lines) as user tp
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using MySqlConnector;

static class Program
{
    static int Main(string[] args)
    {
        if (args.Length == 3 && args[0] == "--load") return Load(args[1], args[2]);
        new Thread(Browser) { IsBackground = true }.Start();
        var listener = new TcpListener(IPAddress.Loopback, 1433);
        listener.Start();
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:1433 (browser on UDP 1434)");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            new Thread(() => new Session(client).Run()) { IsBackground = true }.Start();
        }
    }

    // SQL Server Browser (SSRP): CLNT_BCAST_EX (2), CLNT_UCAST_EX (3) and CLNT_UCAST_INST (4) for any instance name.
    static void Browser()
    {
        using var udp = new UdpClient(new IPEndPoint(IPAddress.Loopback, 1434));
        while (true)
        {
            var from = new IPEndPoint(IPAddress.Any, 0);
            var req = udp.Receive(ref from);
            if (req.Length == 0 || req[0] < 2 || req[0] > 4) continue;
            // The real browser answers only for instances that exist. Here every requested
            // instance name is reported as running on port 1433 with the same fixed version.
            string instance = req[0] == 4 ? Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd('\0') : "SQLEXPRESS";
            var data = Encoding.ASCII.GetBytes($"ServerName;{Environment.MachineName};InstanceName;{instance};IsClustered;No;Version;15.0.2000.5;tcp;1433;;");
            var resp = new byte[3 + data.Length];
            resp[0] = 5; resp[1] = (byte)data.Length; resp[2] = (byte)(data.Length >> 8);
            data.CopyTo(resp, 3);
            udp.Send(resp, resp.Length, from);
        }
    }

    // Loader: the schema script goes through the same translation as everything the program sends.
    static int Load(string database, string file)
    {
        var batches = Regex.Split(File.ReadAllText(file), @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase);
        using var db = Db.Open("tp", "tp", database);
        int n = 0;
        foreach (var batch in batches)
        {
            n++;
            foreach (var st in Translator.Translate(batch))
            {
                try { new MySqlCommand(st, db).ExecuteNonQuery(); }
                catch (MySqlException ex)
                {
                    Console.Error.WriteLine($"{file}: batch {n}: {ex.Message}\n{st}");
                    return 1;
                }
            }
        }
        Console.WriteLine($"{file}: {n} batches loaded into {database}");
        return 0;
    }
}

/// <summary>MariaDB side: connections, helpers and the SQL Server error each MariaDB error stands for.</summary>
static class Db
{
    // SQL_Latin1_General_CP1_CI_AS: case-insensitive, accent-sensitive, like utf8mb4_uca1400_as_ci.
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

    public static MySqlConnection Open(string user, string password, string database)
    {
        var cs = new MySqlConnectionStringBuilder
        {
            Server = "127.0.0.1", Port = 3306, UserID = user, Password = password, Database = database,
            Pooling = false, TreatTinyAsBoolean = false, ConvertZeroDateTime = true, DefaultCommandTimeout = 0,
        };
        var c = new MySqlConnection(cs.ConnectionString);
        c.Open();
        Exec(c, "SET NAMES utf8mb4 COLLATE utf8mb4_uca1400_as_ci; SET SESSION tx_isolation = 'READ-COMMITTED'");
        return c;
    }

    public static void Exec(MySqlConnection c, string sql) => new MySqlCommand(sql, c).ExecuteNonQuery();

    public static List<string> Tables(MySqlConnection c, string database)
    {
        var cmd = new MySqlCommand("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA = @db AND TABLE_TYPE = 'BASE TABLE'", c);
        cmd.Parameters.AddWithValue("@db", database);
        var list = new List<string>();
        using var r = cmd.ExecuteReader();
        while (r.Read()) list.Add(r.GetString(0));
        return list;
    }

    public static (int, string) Map(MySqlException ex, string st)
    {
        string q = Regex.Match(ex.Message, "'([^']*)'").Groups[1].Value;
        string Orig(string name) { var m = Regex.Match(st, Regex.Escape(name), RegexOptions.IgnoreCase); return m.Success ? m.Value : name; }
        string table = Orig(Regex.Match(st, @"(?:TABLE|INTO|UPDATE|FROM)\s+([\w.]+)", RegexOptions.IgnoreCase).Groups[1].Value);
        string last = q.Contains('.') ? q[(q.LastIndexOf('.') + 1)..] : q;
        // Every duplicate key becomes error 2627 naming a PRIMARY KEY constraint with no
        // constraint name, even where SQL Server would report a unique index as 2601. Any unlisted
        // MariaDB error comes back as 50000 with MariaDB's own message.
        return ex.Number switch
        {
            1146 => (208, $"Invalid object name '{Orig(last)}'."),
            1054 when q.Contains('.') => (4104, $"The multi-part identifier \"{Orig(q)}\" could not be bound."),
            1054 => (207, $"Invalid column name '{Orig(q)}'."),
            1060 => (2705, $"Column names in each table must be unique. Column name '{Orig(q)}' in table '{table}' is specified more than once."),
            1062 => (2627, $"Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object 'dbo.{table}'. The duplicate key value is ({q})."),
            1050 => (2714, $"There is already an object named '{Orig(q)}' in the database."),
            1051 => (3701, $"Cannot drop the table '{Orig(last)}', because it does not exist or you do not have permission."),
            1091 => (4924, $"ALTER TABLE DROP COLUMN failed because column '{Orig(q)}' does not exist in table '{table}'."),
            1048 => (515, $"Cannot insert the value NULL into column '{Orig(q)}', table '{table}'; column does not allow nulls."),
            1264 or 1690 => (8115, $"Arithmetic overflow error converting expression to data type of column '{Orig(q)}'."),
            1406 => (8152, "String or binary data would be truncated."),
            1292 or 1367 => (241, "Conversion failed when converting date and/or time from character string."),
            1366 => (245, $"Conversion failed when converting the nvarchar value '{q}' to data type int."),
            1451 or 1452 => (547, "The statement conflicted with a FOREIGN KEY constraint."),
            1064 => (102, $"Incorrect syntax near '{q}'."),
            1205 => (1222, "Lock request time out period exceeded."),
            1213 => (1205, "Transaction was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction."),
            0 when ex.Message.StartsWith("Parameter '") => (137, $"Must declare the scalar variable \"{q}\"."),
            _ => (50000, ex.Message)
        };
    }
}
