// Part of the SQL Server stand-in: turns the T-SQL the programs send into SQLite SQL (multi-part
// names, [brackets], TOP, CONVERT/CAST, T-SQL functions, + on strings, UPDATE .. FROM .. JOIN,
// INFORMATION_SCHEMA.COLUMNS) and splits a batch into statements.
using System.Text;
using System.Text.RegularExpressions;

namespace ColegioServer.Sql;

public enum TokenKind { Space, Word, Quoted, String, Number, Variable, Op }

public sealed record Token(TokenKind Kind, string Text)
{
    public bool Is(string word) => (Kind == TokenKind.Word || Kind == TokenKind.Op) && Text.Equals(word, StringComparison.OrdinalIgnoreCase);
    public bool IsName => Kind == TokenKind.Word || Kind == TokenKind.Quoted;
    public string Name => Kind == TokenKind.Quoted ? Text[1..^1].Replace("]]", "]").Replace("\"\"", "\"") : Text;
    public string StringValue => Text[(Text.IndexOf('\'') + 1)..^1].Replace("''", "'");
    public override string ToString() => Text;
}

public static class TSqlTranslator
{
    static readonly Regex Lexer = new(
        @"(?<s>\s+|--[^\n]*|/\*.*?\*/)|(?<str>N?'(?:[^']|'')*')|(?<q>\[(?:[^\]]|\]\])*\]|""(?:[^""]|"""")*"")|(?<v>@@?[\w#$]+)" +
        @"|(?<n>\d+(?:\.\d*)?(?:[eE][+-]?\d+)?|\.\d+)|(?<w>[\p{L}_#][\w#$]*)|(?<op><=|>=|<>|!=|!<|!>|\|\||.)",
        RegexOptions.Singleline | RegexOptions.Compiled);

    static readonly HashSet<string> StatementWords = new(StringComparer.OrdinalIgnoreCase)
        { "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "EXEC", "EXECUTE", "BEGIN", "COMMIT", "ROLLBACK", "USE", "PRINT" };

    static readonly HashSet<string> NotFunctions = new(StringComparer.OrdinalIgnoreCase)
        { "IN", "AND", "OR", "NOT", "ON", "WHERE", "SELECT", "FROM", "VALUES", "WHEN", "THEN", "ELSE", "AS", "JOIN", "EXISTS", "INTO", "SET", "BY", "IS", "LIKE", "BETWEEN", "RETURN" };

    public static List<Token> Tokenize(string sql)
    {
        var list = new List<Token>();
        foreach (Match m in Lexer.Matches(sql))
        {
            var kind = m.Groups["s"].Success ? TokenKind.Space : m.Groups["str"].Success ? TokenKind.String : m.Groups["q"].Success ? TokenKind.Quoted
                : m.Groups["v"].Success ? TokenKind.Variable : m.Groups["n"].Success ? TokenKind.Number : m.Groups["w"].Success ? TokenKind.Word : TokenKind.Op;
            list.Add(new Token(kind, m.Value));
        }
        return list;
    }

    /// <summary>Splits a batch into statements, at semicolons and where a new statement starts.</summary>
    public static List<List<Token>> Split(string sql)
    {
        var result = new List<List<Token>>();
        var current = new List<Token>();
        int depth = 0;
        void Close() { if (current.Any(t => t.Kind != TokenKind.Space)) result.Add(current); current = new List<Token>(); }
        foreach (var t in Tokenize(sql))
        {
            if (t.Kind == TokenKind.Space) { current.Add(t); continue; }
            if (t.Is("(")) depth++;
            if (t.Is(")")) depth--;
            if (depth == 0 && t.Is(";")) { Close(); continue; }
            if (depth == 0 && t.Kind == TokenKind.Word && StatementWords.Contains(t.Text) && StartsStatement(current, t)) Close();
            current.Add(t);
        }
        Close();
        return result;
    }

    static bool StartsStatement(List<Token> current, Token t)
    {
        var words = current.Where(x => x.Kind != TokenKind.Space).ToList();
        if (words.Count == 0) return false;
        if (t.Is("SELECT"))
            return !(words[^1].Is("UNION") || words[^1].Is("ALL") || words[^1].Is("EXCEPT") || words[^1].Is("INTERSECT")
                || words[0].Is("INSERT") && !words.Any(w => w.Is("VALUES") || w.Is("SELECT")));
        if (t.Is("SET")) return !(words[0].Is("UPDATE") && !words.Any(w => w.Is("SET")));
        return true;
    }

    /// <summary>Translates one statement. database maps a database name to its SQLite schema name.</summary>
    public static string Translate(List<Token> statement, Func<string, string> database, ISet<string> dateColumns)
    {
        var t = statement.Where(x => x.Kind != TokenKind.Space || x.Text.Length > 0).Select(x => x.Kind == TokenKind.Space ? new Token(TokenKind.Space, " ") : x).ToList();
        Names(t, database);
        OrderBy(t);
        Functions(t);
        Top(t);
        Plus(t);
        DateLiterals(t, dateColumns);
        UpdateFrom(t);
        var sb = new StringBuilder();
        foreach (var x in t) sb.Append(x.Kind == TokenKind.String && x.Text.StartsWith('N') ? x.Text[1..] : x.Text);
        return sb.ToString();
    }

    static int Next(List<Token> t, int i) { do i++; while (i < t.Count && t[i].Kind == TokenKind.Space); return i; }
    static int Prev(List<Token> t, int i) { do i--; while (i >= 0 && t[i].Kind == TokenKind.Space); return i; }
    static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";

    static int Match(List<Token> t, int open)
    {
        int depth = 0;
        for (int i = open; i < t.Count; i++)
        {
            if (t[i].Is("(")) depth++;
            else if (t[i].Is(")") && --depth == 0) return i;
        }
        return t.Count - 1;
    }

    /// <summary>Joins dotted names into one token: drops dbo, maps the database, quotes the parts.</summary>
    static void Names(List<Token> t, Func<string, string> database)
    {
        for (int i = 0; i < t.Count; i++)
        {
            if (!t[i].IsName || i > 0 && t[i - 1].Is(".") || t[i].Kind == TokenKind.Word && NotFunctions.Contains(t[i].Text)) continue;
            var parts = new List<string> { t[i].Name };
            int end = i;
            while (end + 1 < t.Count && t[end + 1].Is("."))
            {
                if (end + 2 < t.Count && t[end + 2].IsName) { parts.Add(t[end + 2].Name); end += 2; }
                else if (end + 2 < t.Count && t[end + 2].Is(".")) { parts.Add(""); end += 1; }
                else break;
            }
            string db = null;
            bool infoSchema = parts.Any(p => p.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase));
            if (parts.Count >= 4 && IsSchema(parts[2])) { db = parts[1]; parts.RemoveRange(0, 3); }
            else if (parts.Count >= 3 && IsSchema(parts[1])) { db = parts[0]; parts.RemoveRange(0, 2); }
            else if (parts.Count >= 2 && IsSchema(parts[0])) parts.RemoveAt(0);
            else if (parts.Count == 1 && t[i].Kind == TokenKind.Word) continue;
            string text;
            if (infoSchema && parts.Count == 1 && parts[0].Equals("COLUMNS", StringComparison.OrdinalIgnoreCase))
                text = InformationSchemaColumns(database(db ?? ""));
            else
                text = (db != null ? Quote(database(db)) + "." : "") + string.Join(".", parts.Select(Quote));
            t.RemoveRange(i, end - i + 1);
            t.Insert(i, new Token(TokenKind.Quoted, text));
        }
    }

    /// <summary>An ORDER BY name binds to the select list first, as on SQL Server: a bare name that
    /// is the column of one qualified select-list item becomes that item.</summary>
    static void OrderBy(List<Token> t)
    {
        for (int i = 0; i < t.Count; i++)
        {
            int by = Next(t, i);
            if (!t[i].Is("ORDER") || by >= t.Count || !t[by].Is("BY")) continue;
            int depth = 0, select = -1, from = -1;
            for (int k = i - 1; k >= 0 && select < 0; k--)
            {
                if (t[k].Is(")")) depth++;
                else if (t[k].Is("(") && --depth < 0 || depth == 0 && (t[k].Is("UNION") || t[k].Is("EXCEPT") || t[k].Is("INTERSECT"))) break;
                else if (depth == 0 && t[k].Is("FROM")) from = k;
                else if (depth == 0 && t[k].Is("SELECT")) select = k;
            }
            if (select < 0 || from < 0) continue;
            var items = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            var item = new List<Token>();
            int start = Next(t, select);
            if (t[start].Is("DISTINCT") || t[start].Is("ALL")) start = Next(t, start);
            if (t[start].Is("TOP")) start = Next(t, t[Next(t, start)].Is("(") ? Match(t, Next(t, start)) : Next(t, start));
            depth = 0;
            for (int k = start; k <= from; k = Next(t, k))
            {
                if (t[k].Is("(")) depth++;
                else if (t[k].Is(")")) depth--;
                if (depth > 0 || !(t[k].Is(",") || k == from)) { item.Add(t[k]); continue; }
                if (item.Count == 1 && item[0].Kind == TokenKind.Quoted && item[0].Text.Contains("\".\""))
                {
                    string column = item[0].Text[(item[0].Text.LastIndexOf("\".\"") + 3)..^1];
                    items[column] = items.ContainsKey(column) ? null : item[0].Text;
                }
                item.Clear();
            }
            depth = 0;
            for (int k = Next(t, by); k < t.Count; k = Next(t, k))
            {
                if (t[k].Is("(")) depth++;
                else if (t[k].Is(")") && --depth < 0 || depth == 0 && (t[k].Is("UNION") || t[k].Is("FOR") || t[k].Is("OPTION"))) break;
                else if (depth == 0 && t[k].IsName && !t[k].Text.Contains("\".\"") && items.TryGetValue(t[k].Name, out var full) && full != null
                    && t[Prev(t, k)].Is(",") | t[Prev(t, k)].Is("BY") && (Next(t, k) >= t.Count || !t[Next(t, k)].Is("(")))
                    t[k] = new Token(TokenKind.Quoted, full);
            }
        }
    }

    static bool IsSchema(string part) => part == "" || part.Equals("dbo", StringComparison.OrdinalIgnoreCase) || part.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase);

    /// <summary>
    /// The view gives only TABLE_NAME, COLUMN_NAME, ORDINAL_POSITION, DATA_TYPE, IS_NULLABLE and
    /// CHARACTER_MAXIMUM_LENGTH, unlike SQL Server's INFORMATION_SCHEMA.COLUMNS, which also has
    /// TABLE_CATALOG, TABLE_SCHEMA and more. DATA_TYPE keeps the declared length, such as
    /// varchar(50) where SQL Server gives varchar. A (max) length yields 0 instead of SQL Server's
    /// -1.
    /// </summary>
    static string InformationSchemaColumns(string schema)
        => $"(SELECT m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, lower(p.type) AS DATA_TYPE, " +
           $"CASE WHEN p.\"notnull\" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, " +
           $"CASE WHEN p.type LIKE '%char%(%' THEN CAST(substr(p.type, instr(p.type, '(') + 1) AS INTEGER) WHEN p.type LIKE '%text%' THEN 2147483647 END AS CHARACTER_MAXIMUM_LENGTH " +
           $"FROM {Quote(schema)}.sqlite_master m JOIN pragma_table_info(m.name, '{schema}') p WHERE m.type IN ('table', 'view'))";

    static readonly Dictionary<string, string> Renamed = new(StringComparer.OrdinalIgnoreCase)
    {
        ["GETDATE"] = "tsql_getdate", ["ISNULL"] = "ifnull", ["LEN"] = "tsql_len", ["LEFT"] = "tsql_left", ["RIGHT"] = "tsql_right",
        ["SUBSTRING"] = "substr", ["CHARINDEX"] = "tsql_charindex", ["CONCAT"] = "tsql_concat", ["SCOPE_IDENTITY"] = "last_insert_rowid",
        ["YEAR"] = "tsql_year", ["MONTH"] = "tsql_month", ["DAY"] = "tsql_day", ["DATEADD"] = "tsql_dateadd", ["DATEDIFF"] = "tsql_datediff",
        ["DATEPART"] = "tsql_datepart", ["STR"] = "tsql_str", ["SPACE"] = "tsql_space", ["REPLICATE"] = "tsql_replicate",
    };

    static void Functions(List<Token> t)
    {
        for (int i = 0; i < t.Count; i++)
        {
            if (t[i].Is("@@IDENTITY")) { t[i] = new Token(TokenKind.Word, "last_insert_rowid()"); continue; }
            if (t[i].Kind != TokenKind.Word) continue;
            int open = Next(t, i);
            if (open >= t.Count || !t[open].Is("(")) continue;
            if (t[i].Is("CONVERT") || t[i].Is("CAST"))
            {
                int close = Match(t, open), depth = 0, split = -1;
                for (int k = open + 1; k < close && split < 0; k++)
                {
                    if (t[k].Is("(")) depth++;
                    else if (t[k].Is(")")) depth--;
                    else if (depth == 0 && (t[i].Is("CONVERT") ? t[k].Is(",") : t[k].Is("AS"))) split = k;
                }
                if (split < 0) continue;
                if (t[i].Is("CONVERT"))
                {
                    string type = string.Concat(t.Skip(open + 1).Take(split - open - 1).Select(x => x.Text)).Trim();
                    t.RemoveRange(open + 1, split - open - 1);
                    t.Insert(open + 1, new Token(TokenKind.String, $"'{type}'"));
                }
                else
                {
                    string type = string.Concat(t.Skip(split + 1).Take(close - split - 1).Select(x => x.Text)).Trim();
                    t.RemoveRange(split, close - split);
                    t.Insert(open + 1, new Token(TokenKind.String, $"'{type}'"));
                    t.Insert(open + 2, new Token(TokenKind.Op, ","));
                }
                t[i] = new Token(TokenKind.Word, "tsql_convert");
            }
            else if (Renamed.TryGetValue(t[i].Text, out var name))
            {
                if (t[i].Is("DATEADD") || t[i].Is("DATEDIFF") || t[i].Is("DATEPART"))
                {
                    int part = Next(t, open);
                    if (part < t.Count && t[part].Kind == TokenKind.Word) t[part] = new Token(TokenKind.String, $"'{t[part].Text}'");
                }
                t[i] = new Token(TokenKind.Word, name);
            }
        }
    }

    /// <summary>SELECT [DISTINCT] TOP n ... becomes SELECT [DISTINCT] ... LIMIT n.</summary>
    static void Top(List<Token> t)
    {
        for (int i = 0; i < t.Count; i++)
        {
            if (!t[i].Is("TOP")) continue;
            int before = Prev(t, i);
            if (before < 0 || !(t[before].Is("SELECT") || t[before].Is("DISTINCT") || t[before].Is("ALL"))) continue;
            // Only the count itself is taken, and TOP n PERCENT and WITH TIES are not handled. TOP
            // 10 PERCENT becomes LIMIT 10 with PERCENT left at the start of the select list,
            // unlike SQL Server, which returns ten percent of the rows.
            int n = Next(t, i), last = n;
            string count;
            if (t[n].Is("(")) { last = Match(t, n); count = string.Concat(t.Skip(n + 1).Take(last - n - 1).Select(x => x.Text)); }
            else count = t[n].Text;
            int depth = 0, end = last + 1;
            for (; end < t.Count; end++)
            {
                if (t[end].Is("(")) depth++;
                else if (t[end].Is(")") && --depth < 0) break;
                else if (depth == 0 && (t[end].Is("UNION") || t[end].Is("EXCEPT") || t[end].Is("INTERSECT"))) break;
            }
            t.Insert(end, new Token(TokenKind.Word, $" LIMIT {count} "));
            t.RemoveRange(i, last - i + 1);
        }
    }

    static int PrimaryStart(List<Token> t, int i)
    {
        if (t[i].Is(")"))
        {
            int depth = 0;
            for (int k = i; k >= 0; k--)
            {
                if (t[k].Is(")")) depth++;
                else if (t[k].Is("(") && --depth == 0)
                {
                    int f = Prev(t, k);
                    return f >= 0 && t[f].Kind == TokenKind.Word && !NotFunctions.Contains(t[f].Text) ? f : k;
                }
            }
        }
        if (t[i].Is("END"))
        {
            int depth = 0;
            for (int k = i; k >= 0; k--)
            {
                if (t[k].Is("END")) depth++;
                else if (t[k].Is("CASE") && --depth == 0) return k;
            }
        }
        return i;
    }

    static int PrimaryEnd(List<Token> t, int i)
    {
        if (i >= t.Count) return -1;
        if (t[i].Is("CASE"))
        {
            int depth = 0;
            for (int k = i; k < t.Count; k++)
            {
                if (t[k].Is("CASE")) depth++;
                else if (t[k].Is("END") && --depth == 0) return k;
            }
        }
        if (t[i].Is("-") || t[i].Is("+")) return PrimaryEnd(t, Next(t, i));
        if (t[i].Is("(")) return Match(t, i);
        int n = Next(t, i);
        if (t[i].Kind == TokenKind.Word && n < t.Count && t[n].Is("(")) return Match(t, n);
        return t[i].Kind == TokenKind.Op ? -1 : i;
    }

    static readonly string[] Arithmetic = { "*", "/", "%", "-" };

    /// <summary>a + b + c becomes tsql_add(a, b, c), which joins strings and adds numbers.</summary>
    static void Plus(List<Token> t)
    {
        for (int i = 0; i < t.Count; i++)
        {
            if (!t[i].Is("+")) continue;
            int left = Prev(t, i);
            if (left < 0 || t[left].Kind == TokenKind.Op && !t[left].Is(")")) continue;
            int start = PrimaryStart(t, left);
            int before = Prev(t, start);
            var pluses = new List<int>();
            int end = left, k = i;
            while (k < t.Count && t[k].Is("+"))
            {
                int e = PrimaryEnd(t, Next(t, k));
                if (e < 0) break;
                pluses.Add(k);
                end = e;
                k = Next(t, e);
            }
            bool mixed = before >= 0 && Arithmetic.Any(t[before].Is) || k < t.Count && Arithmetic.Any(t[k].Is);
            // When the chain borders *, /, % or -, the + stays a SQLite +, which treats
            // non-numeric text as 0 instead of joining strings as SQL Server does.
            if (pluses.Count == 0 || mixed) { i = Math.Max(i, end); continue; }
            foreach (var p in pluses) t[p] = new Token(TokenKind.Op, ",");
            t.Insert(end + 1, new Token(TokenKind.Op, ")"));
            t.Insert(start, new Token(TokenKind.Word, "tsql_add("));
        }
    }

    static readonly string[] Comparisons = { "=", "<", ">", "<=", ">=", "<>", "!=" };

    /// <summary>A date literal compared with a datetime column is written the way dates are stored.</summary>
    static void DateLiterals(List<Token> t, ISet<string> dateColumns)
    {
        bool IsDateColumn(int k) => k >= 0 && k < t.Count && t[k].IsName && dateColumns.Contains(t[k].Name.Split('.')[^1].Trim('"'));
        for (int i = 0; i < t.Count; i++)
        {
            if (t[i].Kind != TokenKind.String) continue;
            int p = Prev(t, i), n = Next(t, i);
            bool compared = p >= 0 && Comparisons.Any(t[p].Is) && IsDateColumn(Prev(t, p))
                || n < t.Count && Comparisons.Any(t[n].Is) && IsDateColumn(Next(t, n))
                || p >= 0 && (t[p].Is("BETWEEN") && IsDateColumn(Prev(t, p)) || t[p].Is("AND") && Prev(t, p) >= 0 && t[Prev(t, Prev(t, p))].Is("BETWEEN") && IsDateColumn(Prev(t, Prev(t, Prev(t, p)))));
            if (compared && SqlFunctions.ParseDate(t[i].StringValue, 0) is DateTime d)
                t[i] = new Token(TokenKind.String, $"'{SqlFunctions.FormatDate(d)}'");
        }
    }

    /// <summary>UPDATE a SET a.x = .. FROM T a JOIN U b ON .. WHERE .. becomes
    /// UPDATE T AS a SET x = .. FROM U b WHERE (..) AND (..).</summary>
    static void UpdateFrom(List<Token> t)
    {
        int first = Next(t, -1);
        if (first >= t.Count || !t[first].Is("UPDATE")) return;
        int target = Next(t, first);
        int set = Next(t, target);
        if (set >= t.Count || !t[set].Is("SET")) return;
        int depth = 0, from = -1, where = -1;
        for (int k = set; k < t.Count; k++)
        {
            if (t[k].Is("(")) depth++;
            else if (t[k].Is(")")) depth--;
            else if (depth == 0 && t[k].Is("FROM") && from < 0) from = k;
            else if (depth == 0 && t[k].Is("WHERE") && from >= 0) where = k;
        }
        string alias = t[target].Name.Split('.')[^1].Trim('"');
        for (int k = set; k < (from < 0 ? t.Count : from); k++)
        {
            var parts = t[k].Text.Split('.');
            if (t[k].IsName && parts.Length == 2 && parts[0].Trim('"').Equals(alias, StringComparison.OrdinalIgnoreCase) && Next(t, k) < t.Count && t[Next(t, k)].Is("="))
                t[k] = new Token(TokenKind.Quoted, parts[1]);
        }
        if (from < 0) return;
        int end = where < 0 ? t.Count : where;
        // Find the target in the FROM list: "T alias" or "T AS alias" or "T" itself.
        int table = -1, tableEnd = -1;
        for (int k = Next(t, from); k < end; k = Next(t, k))
        {
            if (!t[k].IsName) continue;
            int a = Next(t, k);
            if (a < end && t[a].Is("AS")) a = Next(t, a);
            bool aliased = a < end && t[a].IsName && !t[a].Is("JOIN") && !t[a].Is("INNER") && !t[a].Is("LEFT") && !t[a].Is("ON") && !t[a].Is("WHERE");
            string name = aliased ? t[a].Name : t[k].Name.Split('.')[^1].Trim('"');
            if (name.Equals(alias, StringComparison.OrdinalIgnoreCase)) { table = k; tableEnd = aliased ? a : k; break; }
        }
        if (table < 0) return;
        string targetText = t[table].Text + " AS " + Quote(alias);
        // The target must be the first source: its join condition moves to WHERE.
        var rest = t.Skip(Next(t, tableEnd)).Take(end - Next(t, tableEnd)).ToList();
        var condition = new List<Token>();
        int r0 = 0;
        bool joined = false;
        while (r0 < rest.Count && (rest[r0].Kind == TokenKind.Space || rest[r0].Is("INNER") || rest[r0].Is("CROSS") || rest[r0].Is("JOIN") || rest[r0].Is(",")))
            joined |= rest[r0++].Kind != TokenKind.Space;
        // The rewrite happens only when the target is the first FROM source followed by JOIN,
        // INNER JOIN, CROSS JOIN or a comma. With a LEFT JOIN, or with the target further on in
        // the list, the FROM part is left as written, though SQL Server accepts these forms.
        if (table != Next(t, from) || !joined) return;
        var sources = new List<Token>();
        depth = 0;
        int on = -1, next = rest.Count;
        for (int k = r0; k < rest.Count; k++)
        {
            if (rest[k].Is("(")) depth++;
            else if (rest[k].Is(")")) depth--;
            else if (depth == 0 && on < 0 && rest[k].Is("ON")) on = k;
            else if (depth == 0 && on >= 0 && (rest[k].Is("JOIN") || rest[k].Is("INNER") || rest[k].Is("LEFT") || rest[k].Is("CROSS"))) { next = k; break; }
        }
        if (on < 0) sources = rest.Skip(r0).ToList();
        else
        {
            sources = rest.Skip(r0).Take(on - r0).Concat(rest.Skip(next)).ToList();
            condition = rest.Skip(on + 1).Take(next - on - 1).ToList();
        }
        var tail = t.Skip(end).ToList();
        var head = t.Take(from + 1).ToList();
        head[target] = new Token(TokenKind.Quoted, targetText);
        var result = new List<Token>(head) { new(TokenKind.Space, " ") };
        result.AddRange(sources);
        if (condition.Count > 0)
        {
            result.Add(new Token(TokenKind.Word, " WHERE ("));
            result.AddRange(condition);
            result.Add(new Token(TokenKind.Op, ")"));
            if (where >= 0) { result.Add(new Token(TokenKind.Word, " AND (")); result.AddRange(tail.Skip(1)); result.Add(new Token(TokenKind.Op, ")")); }
        }
        else result.AddRange(tail);
        t.Clear();
        t.AddRange(result);
    }
}
