// Stands in for SQL Server's query engine: runs the T-SQL the project sends (batches, IF/BEGIN/END, @@ROWCOUNT, @@IDENTITY) on SQLite, translating what SQLite lacks.
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

class SqlError : Exception
{
    public int Number;
    public SqlError(int number, string message) : base(message) { Number = number; }
}

class Column { public string Name; public string Type; }

class Result
{
    public List<Column> Columns; // null for a statement that returns no rows
    public List<object[]> Rows = new List<object[]>();
    public long Count;
}

// The database file and the SQL Server types of its columns (table.column -> type), taken from the CREATE TABLEs.
static class Database
{
    public static string ConnectionString;
    public static readonly Dictionary<string, string> Types = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

    public static void Open(string file)
    {
        ConnectionString = new SqliteConnectionStringBuilder { DataSource = file, DefaultTimeout = 10 }.ToString();
        using var cn = new SqliteConnection(ConnectionString);
        cn.Open();
        using var cmd = new SqliteCommand("PRAGMA journal_mode=WAL", cn);
        cmd.ExecuteNonQuery();
    }
}

class Engine : IDisposable
{
    static readonly Regex DateLike = new Regex(@"^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}\.\d{3}$");
    // The session whose open transaction has written, and so holds SQLite's only write lock. SQL Server
    // locks rows, so there a write on another connection of the same client (EditLog rows written while
    // User.Save's transaction is open) goes through; here it waits briefly and then runs inside that
    // transaction (see Query).
    static volatile Engine writer;
    readonly SqliteConnection db;
    SqliteConnection current; // db, or the writer's connection for the rest of a batch
    bool inTransaction;
    long rowCount;

    public Engine()
    {
        db = current = new SqliteConnection(Database.ConnectionString);
        db.Open();
        db.CreateFunction("GETDATE", () => DateText(DateTime.Now), isDeterministic: false);
    }

    public void Dispose() { Rollback(); db.Dispose(); }

    public static string DateText(DateTime d) => d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture);

    public static IEnumerable<string> SplitGo(string script) =>
        Regex.Split(script, @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase).Where(s => s.Trim().Length > 0);

    public void Begin() { lock (this) { if (!inTransaction) Run("BEGIN"); inTransaction = true; } }
    public void Commit() { lock (this) { if (inTransaction) { End(); Run("COMMIT"); } } }
    public void Rollback() { lock (this) { if (inTransaction) { End(); Run("ROLLBACK"); } } }
    void End() { inTransaction = false; if (writer == this) writer = null; }

    void Run(string sql)
    {
        using var cmd = new SqliteCommand(sql, db);
        try { cmd.ExecuteNonQuery(); }
        catch (SqliteException e) { throw Translate(e); }
    }

    // Runs a batch and returns one result per statement, in order.
    public List<Result> Execute(string sql, Dictionary<string, object> parameters)
    {
        var tokens = Lexer.Tokenize(sql);
        int pos = 0;
        var results = new List<Result>();
        lock (this)
        {
            current = db;
            while (pos < tokens.Count) RunStatement(tokens, ref pos, parameters, results);
        }
        return results;
    }

    void RunStatement(List<Token> t, ref int pos, Dictionary<string, object> p, List<Result> results)
    {
        if (t[pos].Is(";")) { pos++; return; }
        if (t[pos].Is("BEGIN"))
        {
            pos++;
            while (pos < t.Count && !t[pos].Is("END")) RunStatement(t, ref pos, p, results);
            pos++;
            return;
        }
        if (t[pos].Is("IF"))
        {
            int start = ++pos;
            while (pos < t.Count && !t[pos].Is("BEGIN") && !Lexer.StartsStatement(t[pos])) pos++;
            var cond = Query("SELECT CASE WHEN " + Translate(t, start, pos, p, out var bound) + " THEN 1 ELSE 0 END", bound);
            bool yes = Convert.ToInt64(cond.Rows[0][0]) == 1;
            if (yes) RunStatement(t, ref pos, p, results); else Skip(t, ref pos);
            if (pos < t.Count && t[pos].Is("ELSE"))
            {
                pos++;
                if (!yes) RunStatement(t, ref pos, p, results); else Skip(t, ref pos);
            }
            return;
        }
        // Any other statement reaches SQLite as translated, so T-SQL that SQLite has no form for,
        // such as DECLARE or WHILE, fails here where SQL Server runs it.
        int first = pos, depth = 0;
        while (pos < t.Count)
        {
            if (t[pos].Is("CASE")) depth++;
            else if (t[pos].Is("END")) { if (depth == 0) break; depth--; }
            else if (depth == 0 && (t[pos].Is(";") || t[pos].Is("ELSE") || t[pos].Is("IF") || t[pos].Is("BEGIN"))) break;
            pos++;
        }
        if (pos == first) throw new SqlError(156, "Incorrect syntax near the keyword '" + t[pos].Text + "'.");
        // Every SET is skipped, so neither session options nor variable assignments take effect as
        // they would in SQL Server.
        if (t[first].Is("SET")) return; // session options
        if (t[first].Is("CREATE") && pos > first + 1 && t[first + 1].Is("TABLE")) { CreateTable(t, first, pos); return; }
        var text = Translate(t, first, pos, p, out var parameters);
        var result = Query(text, parameters);
        rowCount = result.Columns != null ? result.Rows.Count : result.Count;
        if (inTransaction && result.Columns == null) writer = this;
        results.Add(result);
    }

    // Moves past one statement or BEGIN...END block without running it.
    static void Skip(List<Token> t, ref int pos)
    {
        int depth = 0;
        do
        {
            if (t[pos].Is("BEGIN") || t[pos].Is("CASE")) depth++;
            else if (t[pos].Is("END")) depth--;
            pos++;
        } while (pos < t.Count && depth > 0);
        if (pos < t.Count && t[pos].Is(";")) pos++;
    }

    // Rewrites the T-SQL of tokens [from, to) for SQLite and collects the parameters it uses.
    string Translate(List<Token> t, int from, int to, Dictionary<string, object> p, out Dictionary<string, object> bound)
    {
        bound = new Dictionary<string, object>();
        var sb = new StringBuilder();
        string alias = null;
        // SELECT Name = expression (one column) becomes SELECT expression AS Name
        if (to - from > 3 && t[from].Is("SELECT") && t[from + 1].Kind == 'w' && t[from + 2].Is("="))
        {
            alias = t[from + 1].Text;
            sb.Append("SELECT ");
            from += 3;
        }
        // A + turns into || only beside a string literal; between two text columns or parameters
        // it stays addition, where SQL Server would concatenate.
        for (int i = from; i < to; i++)
        {
            var tok = t[i];
            string text = tok.Text;
            if (tok.Kind == '@')
            {
                string up = text.ToUpperInvariant();
                // @@IDENTITY and SCOPE_IDENTITY both become last_insert_rowid(), so they never
                // differ as they can in SQL Server when a trigger inserts identity rows.
                if (up == "@@IDENTITY") text = "last_insert_rowid()";
                else if (up == "@@ROWCOUNT") text = rowCount.ToString();
                else
                {
                    string name = text.Substring(1);
                    if (!p.TryGetValue(name, out var value)) throw new SqlError(137, "Must declare the scalar variable \"" + text + "\".");
                    bound[text] = value;
                }
            }
            else if (tok.Is("ISNULL")) text = "IFNULL";
            else if (tok.Is("SCOPE_IDENTITY")) text = "last_insert_rowid";
            else if (tok.Is("+") && ((i > from && t[i - 1].Kind == '\'') || (i + 1 < to && t[i + 1].Kind == '\''))) text = "||";
            if (sb.Length > 0 && tok.SpaceBefore) sb.Append(' ');
            sb.Append(text);
        }
        if (alias != null) sb.Append(" AS \"" + alias + "\"");
        return sb.ToString();
    }

    Result Query(string sql, Dictionary<string, object> parameters)
    {
        try { return Query(sql, parameters, current); }
        catch (SqliteException e) when (e.SqliteErrorCode == 5 && !inTransaction && current == db && writer is Engine w && w != this)
        {
            lock (w)
            {
                if (!w.inTransaction) return Query(sql, parameters, db);
                // From here the statement, and the rest of this batch, runs inside the writer's
                // transaction and is undone if that session rolls back; in SQL Server it would
                // stand on its own.
                current = w.db;
                return Query(sql, parameters, current);
            }
        }
    }

    Result Query(string sql, Dictionary<string, object> parameters, SqliteConnection connection)
    {
        using var cmd = new SqliteCommand(sql, connection) { CommandTimeout = connection == db && !inTransaction ? 2 : 10 };
        foreach (var kv in parameters) cmd.Parameters.AddWithValue(kv.Key, kv.Value);
        var result = new Result();
        try
        {
            using var reader = cmd.ExecuteReader();
            if (reader.FieldCount > 0)
            {
                var schema = reader.GetSchemaTable();
                result.Columns = new List<Column>();
                for (int i = 0; i < reader.FieldCount; i++)
                {
                    var row = schema.Rows[i];
                    Database.Types.TryGetValue(row["BaseTableName"] + "." + row["BaseColumnName"], out var type);
                    // an expression without an alias has no name in SQL Server
                    string name = reader.GetName(i);
                    // Names with characters other than letters, digits, underscores and spaces,
                    // such as an alias [a-b], come back empty here, though SQL Server keeps any
                    // alias.
                    result.Columns.Add(new Column { Name = Regex.IsMatch(name, @"^[\w ]*[A-Za-z_][\w ]*$") ? name : "", Type = type });
                }
                while (reader.Read())
                {
                    var values = new object[reader.FieldCount];
                    reader.GetValues(values);
                    result.Rows.Add(values);
                }
                for (int i = 0; i < result.Columns.Count; i++) Shape(result, i);
            }
            else result.Count = reader.RecordsAffected;
        }
        catch (SqliteException e) when (e.SqliteErrorCode != 5 || connection != db) { throw Translate(e); }
        return result;
    }

    // Settles a column's SQL Server type (declared, else from its values) and converts its values to it.
    static void Shape(Result r, int i)
    {
        var values = r.Rows.Select(row => row[i]).Where(v => v != null && !(v is DBNull)).ToList();
        string type = r.Columns[i].Type;
        if (type == null)
        {
            // With no declared type the values decide, so an empty or all-NULL column reads as
            // nvarchar, where SQL Server types the expression itself.
            if (values.Any(v => v is double)) type = "float";
            else if (values.Count > 0 && values.All(v => v is long)) type = values.All(v => (long)v >= int.MinValue && (long)v <= int.MaxValue) ? "int" : "bigint";
            else if (values.Count > 0 && values.All(v => v is string s && DateLike.IsMatch(s))) type = "datetime";
            else if (values.Count > 0 && values.All(v => v is byte[])) type = "varbinary";
            else type = "nvarchar";
        }
        // A date column is reported as datetime, not as date the way SQL Server reports it.
        if (type == "date") type = "datetime";
        r.Columns[i].Type = type;
        foreach (var row in r.Rows)
        {
            var v = row[i];
            if (v == null || v is DBNull) continue;
            if (type == "datetime") row[i] = v is string s && DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, out var d) ? d : DBNull.Value;
            else if (type == "varbinary" && v is string text) row[i] = Encoding.UTF8.GetBytes(text);
            // a text value SQLite kept in a number column is what SQL Server would have converted on the way in ('' is 0)
            else if (v is string t && (type == "int" || type == "bigint" || type == "bit" || type == "float"))
                row[i] = double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, out var n) ? n : 0.0;
        }
    }

    static SqlError Translate(SqliteException e)
    {
        string m = Regex.Replace(e.Message, @"^SQLite Error \d+: '(.*)'\.$", "$1", RegexOptions.Singleline);
        // Only these five errors keep their SQL Server numbers, all others become 50000, and every
        // message keeps SQLite's wording.
        int number = m.Contains("no such table") ? 208 : m.Contains("no such column") ? 207 : m.Contains("syntax error") ? 102
            : m.Contains("NOT NULL constraint") ? 515 : m.Contains("UNIQUE constraint") ? 2627 : 50000;
        return new SqlError(number, m);
    }

    // CREATE TABLE in T-SQL: records the column types and creates the SQLite table.
    void CreateTable(List<Token> t, int from, int to)
    {
        string table = t[from + 2].Text.Trim('"');
        var defs = new List<List<Token>> { new List<Token>() };
        int depth = 0;
        for (int i = from + 4; i < to - 1; i++)
        {
            if (t[i].Is("(")) depth++;
            if (t[i].Is(")")) depth--;
            if (depth == 0 && t[i].Is(",")) { defs.Add(new List<Token>()); continue; }
            defs[^1].Add(t[i]);
        }
        var columns = new List<string>();
        var dates = new List<string>();
        foreach (var d in defs)
        {
            string name = d[0].Text.Trim('"'), type = d[1].Text.ToLowerInvariant();
            Database.Types[table + "." + name] = type;
            int k = 2;
            string size = "";
            if (k < d.Count && d[k].Is("("))
            {
                while (!d[k].Is(")")) size += d[k++].Text;
                size += ")"; k++;
            }
            if (d.Any(x => x.Is("IDENTITY"))) { columns.Add("\"" + name + "\" INTEGER PRIMARY KEY AUTOINCREMENT"); continue; }
            var rest = string.Join(" ", d.Skip(k).Select(x => x.Text));
            bool text = type.Contains("char") || type.Contains("text");
            if (type == "date") dates.Add(name);
            // Declared lengths are passed to SQLite, which ignores them, so an over-long value is
            // stored whole where SQL Server refuses it.
            columns.Add("\"" + name + "\" " + type + (size.Contains("max", StringComparison.OrdinalIgnoreCase) ? "" : size) + " " + rest + (text ? " COLLATE NOCASE" : ""));
        }
        Run("CREATE TABLE \"" + table + "\" (" + string.Join(", ", columns) + ")");
        // a date column keeps no time of day
        foreach (var c in dates)
            foreach (var when in new[] { "INSERT", "UPDATE OF \"" + c + "\"" })
                Run($"CREATE TRIGGER \"{table}_{c}_{when.Split(' ')[0]}\" AFTER {when} ON \"{table}\" BEGIN UPDATE \"{table}\" SET \"{c}\"=substr(NEW.\"{c}\",1,10)||' 00:00:00.000' WHERE rowid=NEW.rowid AND length(NEW.\"{c}\")>10; END");
    }
}

class Token
{
    public string Text;
    public char Kind; // w word, ' string, " quoted name, @ variable, p punctuation
    public bool SpaceBefore;
    public bool Is(string s) => (Kind == 'w' || Kind == 'p') && string.Equals(Text, s, StringComparison.OrdinalIgnoreCase);
}

static class Lexer
{
    static readonly string[] Starts = { "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "SET" };
    public static bool StartsStatement(Token t) => Starts.Any(t.Is);

    // Splits T-SQL into tokens, dropping comments and turning [names] into "names" and N'x' into 'x'.
    public static List<Token> Tokenize(string sql)
    {
        var list = new List<Token>();
        int i = 0;
        bool space = false;
        while (i < sql.Length)
        {
            char c = sql[i];
            if (char.IsWhiteSpace(c)) { i++; space = true; continue; }
            if (c == '-' && i + 1 < sql.Length && sql[i + 1] == '-') { while (i < sql.Length && sql[i] != '\n') i++; space = true; continue; }
            if (c == '/' && i + 1 < sql.Length && sql[i + 1] == '*') { int e = sql.IndexOf("*/", i + 2); i = e < 0 ? sql.Length : e + 2; space = true; continue; }
            int start = i;
            string text;
            char kind;
            if ((c == 'N' || c == 'n') && i + 1 < sql.Length && sql[i + 1] == '\'') { i++; start = i; c = '\''; }
            if (c == '\'')
            {
                i++;
                while (i < sql.Length && !(sql[i] == '\'' && (i + 1 >= sql.Length || sql[i + 1] != '\''))) i += sql[i] == '\'' ? 2 : 1;
                i++;
                text = sql.Substring(start, Math.Min(i, sql.Length) - start);
                kind = '\'';
            }
            else if (c == '[' || c == '"')
            {
                int e = sql.IndexOf(c == '[' ? ']' : '"', i + 1);
                if (e < 0) e = sql.Length - 1;
                text = "\"" + sql.Substring(i + 1, e - i - 1) + "\"";
                i = e + 1;
                kind = '"';
            }
            else if (c == '@' || char.IsLetterOrDigit(c) || c == '_' || c == '#')
            {
                while (i < sql.Length && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_' || sql[i] == '@' || sql[i] == '#' || sql[i] == '$' || (sql[i] == '.' && char.IsDigit(sql[start])))) i++;
                text = sql.Substring(start, i - start);
                kind = c == '@' ? '@' : 'w';
            }
            else
            {
                i++;
                if (i < sql.Length && "<>!=".Contains(c) && "<>=".Contains(sql[i])) i++;
                text = sql.Substring(start, i - start);
                kind = 'p';
            }
            list.Add(new Token { Text = text, Kind = kind, SpaceBefore = space });
            space = false;
        }
        return list;
    }
}
