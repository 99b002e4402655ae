// Part of the SQL Server stand-in: runs the T-SQL the programs send on SQLite files, one per
// database, created from the schema scripts. Shared by the TDS listener and the SOAP services.
using System.Data;
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace ColegioServer.Sql;

public sealed class SqlResult
{
    public List<DataTable> Tables { get; } = new();
    public int RowsAffected { get; set; }
}

/// <summary>One statement's outcome: a result set, or the rows an INSERT/UPDATE/DELETE touched.</summary>
public sealed class StatementResult
{
    public DataTable Table;
    public int RowsAffected = -1;
    public int Command;
}

public sealed class SqlError : Exception
{
    public int Number { get; }
    public SqlError(int number, string message) : base(message) { Number = number; }

    /// <summary>The error SQL Server would report for a failure of SQLite.</summary>
    public static SqlError From(SqliteException e)
    {
        string m = Regex.Replace(e.Message, @"^SQLite Error \d+: '(.*)'\.$", "$1", RegexOptions.Singleline);
        var match = Regex.Match(m, @"no such (table|column): ([^'\s]+)");
        if (match.Success) return match.Groups[1].Value == "table" ? new(208, $"Invalid object name '{match.Groups[2].Value.Replace("\"", "")}'.") : new(207, $"Invalid column name '{match.Groups[2].Value.Replace("\"", "")}'.");
        match = Regex.Match(m, @"near ""([^""]*)"": syntax error|(incomplete input)");
        if (match.Success) return new(102, $"Incorrect syntax near '{(match.Groups[1].Success ? match.Groups[1].Value : "end of batch")}'.");
        if (m.Contains("UNIQUE constraint")) return new(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. " + m);
        if (m.Contains("NOT NULL constraint")) return new(515, "Cannot insert the value NULL into column. " + m);
        return new(102, m);
    }
}

/// <summary>What SQL Server keeps per connection: database, SET options, variables.</summary>
public sealed class SqlSession
{
    public string Database;
    public bool FmtOnly, Browse, NoCount;
    public readonly Dictionary<string, object> Variables = new(StringComparer.OrdinalIgnoreCase);

    public void Reset(string database)
    {
        Database = database;
        FmtOnly = Browse = NoCount = false;
        Variables.Clear();
    }
}

public sealed class SqlEngine
{
    public static SqlEngine Shared { get; set; }

    static readonly Dictionary<string, string> Aliases = new(StringComparer.OrdinalIgnoreCase) { ["BRADETOR"] = "CABOGADOS", ["BRADETOR3"] = "CABOGADOS3" };
    readonly Dictionary<string, string> stores = new(StringComparer.OrdinalIgnoreCase);
    readonly Dictionary<string, SqliteConnection> connections = new(StringComparer.OrdinalIgnoreCase);
    readonly Dictionary<string, List<(string name, string type, bool key, bool identity, bool notNull)>> columns = new(StringComparer.OrdinalIgnoreCase);
    readonly Dictionary<string, SqlSession> locks = new(StringComparer.OrdinalIgnoreCase);
    readonly HashSet<string> dateColumns = new(StringComparer.OrdinalIgnoreCase);
    readonly object gate = new();

    public SqlEngine(string dataFolder, string scriptsFolder)
    {
        Directory.CreateDirectory(dataFolder);
        var scripts = Directory.Exists(scriptsFolder) ? Directory.GetFiles(scriptsFolder, "*.sql") : Array.Empty<string>();
        foreach (var file in Directory.GetFiles(dataFolder, "*.db").Concat(scripts))
            stores[Path.GetFileNameWithoutExtension(file)] = Path.Combine(dataFolder, Path.GetFileNameWithoutExtension(file) + ".db");
        foreach (var script in scripts)
            if (!File.Exists(stores[Path.GetFileNameWithoutExtension(script)]))
                Create(stores[Path.GetFileNameWithoutExtension(script)], File.ReadAllText(script));
        lock (gate)
            foreach (var store in stores.Keys)
                foreach (var table in Tables(Connection(store), "main"))
                    dateColumns.UnionWith(Columns(store, "main", table).Where(c => IsDate(c.type)).Select(c => c.name));
    }

    static bool IsDate(string type) => Regex.IsMatch(type, @"^\s*(date|datetime|smalldatetime|datetime2)\b", RegexOptions.IgnoreCase);

    string Store(string database)
    {
        string name = Aliases.TryGetValue(database, out var a) ? a : database;
        return stores.ContainsKey(name) ? stores.Keys.First(k => k.Equals(name, StringComparison.OrdinalIgnoreCase)) : null;
    }

    public bool HasDatabase(string database) => database.Equals("master", StringComparison.OrdinalIgnoreCase) || Store(database) != null;

    /// <summary>Creates a store from its script: text columns compare case-insensitively, and
    /// datetime columns keep dates as yyyy-MM-dd HH:mm:ss whatever form they are written in.</summary>
    static void Create(string path, string script)
    {
        script = Regex.Replace(script, @"CREATE\s+TABLE[^;]*", m => Regex.Replace(m.Value,
            @"\b(n?varchar|n?char|n?text)\b(\s*\(\s*\d+\s*\))?(?!\s*COLLATE)", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase), RegexOptions.IgnoreCase);
        File.Delete(path + ".new");
        using var c = Open(path + ".new");
        var triggers = new List<string>();
        Exec(c, script);
        foreach (var table in Tables(c, "main"))
        {
            var dates = Pragma(c, "main", table).Where(x => IsDate(x.type)).Select(x => Quote(x.name)).ToList();
            if (dates.Count == 0) continue;
            string set = string.Join(", ", dates.Select(d => $"{d} = tsql_date({d})"));
            triggers.Add($"CREATE TRIGGER {Quote(table + "_dates_insert")} AFTER INSERT ON {Quote(table)} BEGIN UPDATE {Quote(table)} SET {set} WHERE rowid = NEW.rowid; END;");
            triggers.Add($"CREATE TRIGGER {Quote(table + "_dates_update")} AFTER UPDATE OF {string.Join(", ", dates)} ON {Quote(table)} BEGIN UPDATE {Quote(table)} SET {set} WHERE rowid = NEW.rowid; END;");
            triggers.Add($"UPDATE {Quote(table)} SET {set};");
        }
        Exec(c, string.Join("\n", triggers));
        c.Close();
        File.Move(path + ".new", path, true);
    }

    static SqliteConnection Open(string path)
    {
        var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = path, Pooling = false }.ToString());
        c.Open();
        // "x" names a column only, as on SQL Server: an unknown name is an error, not a string.
        SQLitePCL.raw.sqlite3_db_config(c.Handle, 1013, 0, out int _);
        SqlFunctions.Register(c);
        Exec(c, "PRAGMA busy_timeout = 5000;");
        return c;
    }

    static void Exec(SqliteConnection c, string sql)
    {
        using var cmd = c.CreateCommand();
        cmd.CommandText = sql;
        cmd.ExecuteNonQuery();
    }

    static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";

    static List<string> Tables(SqliteConnection c, string schema)
    {
        using var cmd = c.CreateCommand();
        cmd.CommandText = $"SELECT name FROM {Quote(schema)}.sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%'";
        using var r = cmd.ExecuteReader();
        var list = new List<string>();
        while (r.Read()) list.Add(r.GetString(0));
        return list;
    }

    static List<(string name, string type, bool key, bool identity, bool notNull)> Pragma(SqliteConnection c, string schema, string table)
    {
        using var cmd = c.CreateCommand();
        cmd.CommandText = $"SELECT name, type, pk, \"notnull\" FROM pragma_table_info(@t, @s)";
        cmd.Parameters.AddWithValue("@t", table);
        cmd.Parameters.AddWithValue("@s", schema);
        using var r = cmd.ExecuteReader();
        var list = new List<(string name, string type, bool key, bool identity, bool notNull)>();
        while (r.Read()) list.Add((r.GetString(0), r.GetString(1), r.GetInt64(2) > 0, false, r.GetInt64(3) != 0));
        if (list.Count(x => x.key) == 1)
        {
            int k = list.FindIndex(x => x.key);
            if (list[k].type.Equals("INTEGER", StringComparison.OrdinalIgnoreCase)) list[k] = list[k] with { identity = true };
        }
        return list;
    }

    /// <summary>The declared columns of a table in a store (schema: its name on that store's connection).</summary>
    List<(string name, string type, bool key, bool identity, bool notNull)> Columns(string store, string schema, string table)
    {
        string key = store + "|" + schema + "|" + table;
        if (!columns.TryGetValue(key, out var list)) columns[key] = list = Pragma(Connection(store), schema, table);
        return list;
    }

    SqliteConnection Connection(string store)
    {
        if (connections.TryGetValue(store ?? "master", out var c)) return c;
        c = Open(store == null ? ":memory:" : stores[store]);
        foreach (var other in stores.Keys.Where(k => k != store))
            Exec(c, $"ATTACH DATABASE '{stores[other].Replace("'", "''")}' AS {Quote(other)}");
        return connections[store ?? "master"] = c;
    }

    /// <summary>Runs a T-SQL batch in the given database; parameters are named @x.</summary>
    public SqlResult Execute(string database, string tsql, IDictionary<string, object> parameters = null)
    {
        var session = new SqlSession();
        session.Reset(database);
        var result = new SqlResult();
        Run(session, tsql, parameters, r =>
        {
            if (r.Table != null)
            {
                foreach (DataColumn c in r.Table.Columns) c.ExtendedProperties.Clear();
                result.Tables.Add(r.Table);
            }
            else if (r.RowsAffected > 0) result.RowsAffected += r.RowsAffected;
        });
        return result;
    }

    /// <summary>Releases what a connection held (its application locks).</summary>
    public void EndSession(SqlSession session)
    {
        lock (gate)
            foreach (var k in locks.Where(l => l.Value == session).Select(l => l.Key).ToList()) locks.Remove(k);
    }

    /// <summary>Runs a batch statement by statement, handing each result to the caller as it comes.</summary>
    public void Run(SqlSession session, string tsql, IDictionary<string, object> parameters, Action<StatementResult> output)
    {
        lock (gate)
        {
            try { RunStatements(session, tsql, parameters, output); }
            catch (SqliteException e) { throw SqlError.From(e); }
        }
    }

    void RunStatements(SqlSession session, string tsql, IDictionary<string, object> parameters, Action<StatementResult> output)
    {
        foreach (var statement in TSqlTranslator.Split(tsql))
        {
            var words = statement.Where(t => t.Kind != TokenKind.Space).ToList();
            string first = words[0].Text.ToUpperInvariant();
            string store = Store(session.Database);
            string Map(string db) => db == "" || Store(db) == store && store != null ? "main" : Store(db) ?? db;
            object Eval(IEnumerable<Token> expression)
            {
                var select = new List<Token> { new(TokenKind.Word, "SELECT ") };
                select.AddRange(expression);
                var table = Query(session, TSqlTranslator.Translate(select, Map, dateColumns), select, parameters, true);
                return table.Rows.Count > 0 ? table.Rows[0][0] : null;
            }
            switch (first)
            {
                case "SET" when words.Count > 1 && words[1].Kind == TokenKind.Variable:
                    session.Variables[words[1].Text] = Eval(words.Skip(3));
                    break;
                case "SET":
                    bool on = words[^1].Is("ON");
                    foreach (var w in words.Skip(1))
                    {
                        if (w.Is("FMTONLY")) session.FmtOnly = on;
                        else if (w.Is("NO_BROWSETABLE")) session.Browse = on;
                        else if (w.Is("NOCOUNT")) session.NoCount = on;
                    }
                    break;
                case "DECLARE":
                    for (int i = 1; i < words.Count; i++)
                    {
                        if (words[i].Kind != TokenKind.Variable) continue;
                        int end = i + 1, depth = 0;
                        while (end < words.Count && !(depth == 0 && words[end].Is(","))) { depth += words[end].Is("(") ? 1 : words[end].Is(")") ? -1 : 0; end++; }
                        int eq = words.FindIndex(i, end - i, w => w.Is("="));
                        session.Variables[words[i].Text] = eq < 0 ? null : Eval(words.Skip(eq + 1).Take(end - eq - 1));
                        i = end;
                    }
                    break;
                case "EXEC" or "EXECUTE":
                    int p = 1;
                    string target = words.Count > 3 && words[1].Kind == TokenKind.Variable && words[2].Is("=") ? words[1].Text : null;
                    if (target != null) p = 3;
                    string proc = words[p].Name.Split('.')[^1];
                    string resource = words.Skip(p + 1).FirstOrDefault(w => w.Kind == TokenKind.String)?.StringValue ?? "";
                    long status;
                    if (proc.Equals("sp_getapplock", StringComparison.OrdinalIgnoreCase))
                    {
                        bool free = !locks.TryGetValue(resource, out var owner) || owner == session;
                        if (free) locks[resource] = session;
                        status = free ? 0 : -1;
                    }
                    else if (proc.Equals("sp_releaseapplock", StringComparison.OrdinalIgnoreCase))
                        status = locks.Remove(resource) ? 0 : -999;
                    else throw new SqlError(2812, $"Could not find stored procedure '{proc}'.");
                    if (target != null) session.Variables[target] = status;
                    break;
                case "USE":
                    if (!HasDatabase(words[1].Name)) throw new SqlError(911, $"Database '{words[1].Name}' does not exist.");
                    session.Database = words[1].Name;
                    break;
                case "BEGIN" or "COMMIT" or "ROLLBACK" or "PRINT":
                    break;
                default:
                    string sql = TSqlTranslator.Translate(statement, Map, dateColumns);
                    if (first == "SELECT")
                        output(new StatementResult { Table = Query(session, sql, statement, parameters, !session.FmtOnly) });
                    else if (!session.FmtOnly)
                    {
                        using var cmd = Command(session, sql, statement, parameters);
                        int n = cmd.ExecuteNonQuery();
                        if (first is "CREATE" or "ALTER" or "DROP") columns.Clear();
                        output(new StatementResult { RowsAffected = n, Command = first switch { "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0 } });
                    }
                    break;
            }
        }
    }

    SqliteCommand Command(SqlSession session, string sql, List<Token> statement, IDictionary<string, object> parameters)
    {
        var cmd = Connection(Store(session.Database)).CreateCommand();
        cmd.CommandText = sql;
        foreach (var name in statement.Where(t => t.Kind == TokenKind.Variable && !t.Text.StartsWith("@@")).Select(t => t.Text).Distinct(StringComparer.OrdinalIgnoreCase))
        {
            object value = null;
            if (!session.Variables.TryGetValue(name, out value) && !(parameters?.TryGetValue(name, out value) ?? false) && !(parameters?.TryGetValue(name[1..], out value) ?? false))
                throw new SqlError(137, $"Must declare the scalar variable \"{name}\".");
            cmd.Parameters.AddWithValue(name, value switch
            {
                null or DBNull => DBNull.Value,
                DateTime d => SqlFunctions.FormatDate(d),
                bool b => b ? 1 : 0,
                decimal m => (double)m,
                Guid g => g.ToString(),
                _ => value,
            });
        }
        return cmd;
    }

    /// <summary>Runs a query into a DataTable typed from the declared column types, with the base
    /// table, key and identity of each column for browse mode.</summary>
    DataTable Query(SqlSession session, string sql, List<Token> statement, IDictionary<string, object> parameters, bool withRows)
    {
        using var cmd = Command(session, sql, statement, parameters);
        using var reader = cmd.ExecuteReader();
        var schema = reader.GetSchemaTable();
        var rows = new List<object[]>();
        while (withRows && reader.Read())
        {
            var values = new object[reader.FieldCount];
            reader.GetValues(values);
            rows.Add(values);
        }
        string store = Store(session.Database);
        var table = new DataTable();
        for (int i = 0; i < reader.FieldCount; i++)
        {
            var info = schema.Rows[i];
            string catalog = info["BaseCatalogName"] as string, baseTable = info["BaseTableName"] as string, baseColumn = info["BaseColumnName"] as string;
            var declared = baseTable == null ? default : Columns(store, catalog, baseTable).FirstOrDefault(c => c.name.Equals(baseColumn, StringComparison.OrdinalIgnoreCase));
            string name = reader.GetName(i);
            if (declared.name == null && !Regex.IsMatch(name, @"^[\p{L}_#][\w#$ ]*$")) name = "";
            var type = declared.name != null ? TypeOf(declared.type) : Infer(rows.Select(r => r[i]));
            string unique = name;
            for (int k = 1; unique == "" || table.Columns.Contains(unique); k++) unique = (name == "" ? "Column" : name) + k;
            var column = table.Columns.Add(unique, type);
            column.ExtendedProperties["Name"] = name;
            if (declared.name != null)
            {
                string realCatalog = catalog == "main" ? store : catalog;
                column.ExtendedProperties["BaseTable"] = $"{realCatalog}.dbo.{baseTable}";
                column.ExtendedProperties["BaseColumn"] = declared.name;
                column.ExtendedProperties["IsKey"] = declared.key;
                column.ExtendedProperties["Identity"] = declared.identity;
                column.ExtendedProperties["Nullable"] = !declared.notNull && !declared.key || rows.Any(r => r[i] is null or DBNull);
                var size = Regex.Match(declared.type, @"\((\d+)(?:\s*,\s*(\d+))?\)");
                if (size.Success)
                {
                    column.ExtendedProperties["Size"] = int.Parse(size.Groups[1].Value);
                    column.ExtendedProperties["Precision"] = int.Parse(size.Groups[1].Value);
                    column.ExtendedProperties["Scale"] = size.Groups[2].Success ? int.Parse(size.Groups[2].Value) : 0;
                }
            }
            else column.ExtendedProperties["ReadOnly"] = true;
        }
        foreach (var values in rows)
            table.Rows.Add(values.Select((v, i) => Value(v, table.Columns[i].DataType)).ToArray());
        table.AcceptChanges();
        return table;
    }

    static Type TypeOf(string declared)
    {
        string t = Regex.Match(declared.ToLowerInvariant(), @"^\s*(\w+)").Groups[1].Value;
        return t switch
        {
            "int" or "integer" => typeof(int),
            "bigint" => typeof(long),
            "smallint" => typeof(short),
            "tinyint" => typeof(byte),
            "bit" => typeof(bool),
            "date" or "datetime" or "smalldatetime" or "datetime2" => typeof(DateTime),
            "decimal" or "numeric" or "money" or "smallmoney" => typeof(decimal),
            "float" or "real" or "double" => typeof(double),
            "varbinary" or "binary" or "image" or "blob" => typeof(byte[]),
            "uniqueidentifier" => typeof(Guid),
            _ => typeof(string),
        };
    }

    static Type Infer(IEnumerable<object> values)
    {
        var present = values.Where(v => v != null && v is not DBNull).ToList();
        if (present.Count == 0) return typeof(string);
        if (present.All(v => v is long)) return present.All(v => (long)v is >= int.MinValue and <= int.MaxValue) ? typeof(int) : typeof(long);
        if (present.All(v => v is long or double)) return typeof(double);
        if (present.All(v => v is byte[])) return typeof(byte[]);
        if (present.All(v => v is string s && Regex.IsMatch(s, @"^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$"))) return typeof(DateTime);
        return typeof(string);
    }

    static object Value(object v, Type type)
    {
        if (v == null || v is DBNull) return DBNull.Value;
        try
        {
            if (type == typeof(DateTime)) return SqlFunctions.ParseDate(v, 0) is DateTime d ? d : DBNull.Value;
            if (type == typeof(bool)) return v is string s ? s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase) : Convert.ToInt64(v) != 0;
            if (type == typeof(string)) return v is double x ? x.ToString(CultureInfo.InvariantCulture) : Convert.ToString(v, CultureInfo.InvariantCulture);
            if (type == typeof(byte[])) return v as byte[] ?? Encoding.UTF8.GetBytes(v.ToString());
            if (type == typeof(Guid)) return Guid.Parse(v.ToString());
            return Convert.ChangeType(v, type, CultureInfo.InvariantCulture);
        }
        catch (Exception e) when (e is FormatException or OverflowException or InvalidCastException) { return DBNull.Value; }
    }
}
