// Stand-in for Microsoft SQL Server: reads T-SQL (tokens, statements, IF/ELSE and BEGIN/END) and
// rewrites its expressions into SQLite's dialect.
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn;

enum TokKind { Word, QId, Str, Num, Param, Op, Blob }

sealed class Tok
{
    public TokKind Kind;
    public string Text;
    public Tok(TokKind k, string t) { Kind = k; Text = t; }
    public bool Is(string word) => Kind == TokKind.Word && Text.Equals(word, StringComparison.OrdinalIgnoreCase);
    public bool IsOp(string op) => Kind == TokKind.Op && Text == op;
    public bool IsName => Kind == TokKind.Word || Kind == TokKind.QId;
    public string Upper => Text.ToUpperInvariant();
    public override string ToString() => Text;
    public static Tok W(string s) => new Tok(TokKind.Word, s);
    public static Tok O(string s) => new Tok(TokKind.Op, s);
    public static Tok S(string s) => new Tok(TokKind.Str, s);
}

sealed class SqlError : Exception
{
    public readonly int Number;
    public SqlError(int number, string message) : base(message) { Number = number; }
}

static class Lexer
{
    public static List<Tok> Lex(string sql)
    {
        var r = new List<Tok>();
        int i = 0, n = sql.Length;
        while (i < n)
        {
            char c = sql[i];
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '-' && i + 1 < n && sql[i + 1] == '-') { while (i < n && sql[i] != '\n') i++; continue; }
            if (c == '/' && i + 1 < n && sql[i + 1] == '*')
            {
                int depth = 0;
                do
                {
                    if (i + 1 < n && sql[i] == '/' && sql[i + 1] == '*') { depth++; i += 2; }
                    else if (i + 1 < n && sql[i] == '*' && sql[i + 1] == '/') { depth--; i += 2; }
                    else i++;
                } while (i < n && depth > 0);
                continue;
            }
            // The N prefix is skipped, so N'...' and '...' give the same token, and the Unicode
            // and non-Unicode literals that SQL Server tells apart are not distinguished here.
            if ((c == 'N' || c == 'n') && i + 1 < n && sql[i + 1] == '\'') { i++; c = '\''; }
            if (c == '\'')
            {
                var sb = new StringBuilder();
                i++;
                while (i < n)
                {
                    if (sql[i] == '\'') { if (i + 1 < n && sql[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                    sb.Append(sql[i++]);
                }
                r.Add(new Tok(TokKind.Str, sb.ToString()));
                continue;
            }
            if (c == '[' || c == '"')
            {
                char close = c == '[' ? ']' : '"';
                var sb = new StringBuilder();
                i++;
                while (i < n)
                {
                    if (sql[i] == close) { if (i + 1 < n && sql[i + 1] == close) { sb.Append(close); i += 2; continue; } i++; break; }
                    sb.Append(sql[i++]);
                }
                r.Add(new Tok(TokKind.QId, sb.ToString()));
                continue;
            }
            if (c == '0' && i + 1 < n && (sql[i + 1] == 'x' || sql[i + 1] == 'X'))
            {
                int s = i; i += 2;
                while (i < n && Uri.IsHexDigit(sql[i])) i++;
                r.Add(new Tok(TokKind.Blob, sql.Substring(s + 2, i - s - 2)));
                continue;
            }
            if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(sql[i + 1])))
            {
                int s = i;
                while (i < n && (char.IsDigit(sql[i]) || sql[i] == '.')) i++;
                if (i < n && (sql[i] == 'e' || sql[i] == 'E') && i + 1 < n && (char.IsDigit(sql[i + 1]) || sql[i + 1] == '-' || sql[i + 1] == '+'))
                {
                    i += 2;
                    while (i < n && char.IsDigit(sql[i])) i++;
                }
                r.Add(new Tok(TokKind.Num, sql.Substring(s, i - s)));
                continue;
            }
            if (c == '@' || char.IsLetter(c) || c == '_' || c == '#')
            {
                int s = i; i++;
                while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_' || sql[i] == '#' || sql[i] == '$' || sql[i] == '@')) i++;
                var w = sql.Substring(s, i - s);
                r.Add(new Tok(c == '@' ? TokKind.Param : TokKind.Word, w));
                continue;
            }
            if (i + 1 < n)
            {
                var two = sql.Substring(i, 2);
                if (two is "<>" or "!=" or "<=" or ">=" or "!<" or "!>" or "||")
                {
                    r.Add(Tok.O(two == "!<" ? ">=" : two == "!>" ? "<=" : two));
                    i += 2;
                    continue;
                }
            }
            r.Add(Tok.O(c.ToString()));
            i++;
        }
        return r;
    }
}

abstract class Stmt { }
sealed class SimpleStmt : Stmt { public List<Tok> T; }
sealed class IfStmt : Stmt { public List<Tok> Cond; public Stmt Then, Else; }
sealed class BlockStmt : Stmt { public List<Stmt> Body = new List<Stmt>(); }

// Splits a batch into statements. T-SQL needs no semicolons, so a statement also ends where a
// word that can only begin the next one stands outside parentheses.
sealed class Parser
{
    readonly List<Tok> _t;
    int _i;
    Parser(List<Tok> t) { _t = t; }

    public static List<Stmt> Parse(List<Tok> toks)
    {
        var p = new Parser(toks);
        var r = new List<Stmt>();
        while (true)
        {
            p.SkipSemis();
            if (p._i >= p._t.Count) break;
            // GO separates statements here, while SQL Server does not accept GO inside a batch,
            // because client tools split batches on it before sending them.
            if (p._t[p._i].Is("GO")) { p._i++; continue; }
            r.Add(p.ParseStmt());
        }
        return r;
    }

    void SkipSemis() { while (_i < _t.Count && _t[_i].IsOp(";")) _i++; }
    Tok At(int k) => _i + k < _t.Count ? _t[_i + k] : null;

    Stmt ParseStmt()
    {
        var t = _t[_i];
        if (t.Is("IF"))
        {
            _i++;
            var s = new IfStmt { Cond = Collect(true) };
            SkipSemis();
            s.Then = ParseStmt();
            SkipSemis();
            if (At(0) != null && At(0).Is("ELSE")) { _i++; SkipSemis(); s.Else = ParseStmt(); }
            return s;
        }
        if (t.Is("BEGIN") && !(At(1) != null && (At(1).Is("TRAN") || At(1).Is("TRANSACTION") || At(1).Is("DISTRIBUTED"))))
        {
            _i++;
            // TRY/CATCH blocks fail here with error 102, while SQL Server runs them.
            if (At(0) != null && (At(0).Is("TRY") || At(0).Is("CATCH")))
                throw new SqlError(102, "BEGIN TRY/CATCH is not supported by this server.");
            var b = new BlockStmt();
            while (true)
            {
                SkipSemis();
                if (_i >= _t.Count) throw new SqlError(102, "Incorrect syntax near 'BEGIN': END expected.");
                if (_t[_i].Is("END")) { _i++; break; }
                b.Body.Add(ParseStmt());
            }
            return b;
        }
        if (t.Is("CREATE") || t.Is("ALTER"))
        {
            int k = 1;
            if (At(k) != null && At(k).Is("OR")) k += 2;
            var what = At(k);
            if (what != null && (what.Is("VIEW") || what.Is("PROCEDURE") || what.Is("PROC") || what.Is("TRIGGER") || what.Is("FUNCTION")))
            {
                var all = _t.Skip(_i).ToList();
                _i = _t.Count;
                while (all.Count > 0 && (all[^1].IsOp(";") || all[^1].Is("GO"))) all.RemoveAt(all.Count - 1);
                return new SimpleStmt { T = all };
            }
        }
        var st = new SimpleStmt { T = Collect(false) };
        if (st.T.Count == 0) throw new SqlError(102, $"Incorrect syntax near '{t.Text}'.");
        return st;
    }

    List<Tok> Collect(bool condition)
    {
        var cur = new List<Tok>();
        int depth = 0, caseDepth = 0;
        while (_i < _t.Count)
        {
            var tok = _t[_i];
            if (depth == 0 && caseDepth == 0 && cur.Count > 0)
            {
                if (tok.IsOp(";")) { if (!condition) _i++; break; }
                if (tok.Is("ELSE") || tok.Is("END") || tok.Is("GO")) break;
                if (StartsStatement(tok, cur, condition)) break;
            }
            if (tok.IsOp("(")) depth++;
            else if (tok.IsOp(")")) depth--;
            else if (tok.Is("CASE")) caseDepth++;
            else if (tok.Is("END") && caseDepth > 0) caseDepth--;
            cur.Add(tok);
            _i++;
        }
        return cur;
    }

    static readonly HashSet<string> Always = new(StringComparer.OrdinalIgnoreCase)
    { "INSERT", "USE", "DECLARE", "PRINT", "EXEC", "EXECUTE", "BACKUP", "RESTORE", "TRUNCATE", "IF", "RETURN", "CREATE", "WHILE", "BEGIN", "COMMIT", "ROLLBACK", "GRANT", "DBCC", "CHECKPOINT" };

    static bool StartsStatement(Tok tok, List<Tok> cur, bool condition)
    {
        if (tok.Kind != TokKind.Word) return false;
        var first = condition ? "" : cur[0].Upper;
        var prev = cur[^1];
        string p = prev.Kind == TokKind.Word ? prev.Upper : prev.Text;
        if (first == "WITH" && tok.Upper is "SELECT" or "INSERT" or "UPDATE" or "DELETE") return false; // WITH cte AS (...) SELECT
        switch (tok.Upper)
        {
            case "SELECT":
                return p is not ("UNION" or "ALL" or "EXCEPT" or "INTERSECT" or "AS" or "(") && first != "INSERT";
            case "UPDATE":
            case "DELETE":
                return p is not ("ON" or "FOR" or "OF" or ",") && first is not ("GRANT" or "DENY" or "REVOKE");
            case "DROP":
            case "ALTER":
                return first != "ALTER";
            case "SET":
                return first is not ("UPDATE" or "ALTER") && p is not ("DELETE" or "UPDATE");
            case "EXEC":
            case "EXECUTE":
                return first != "INSERT";
            case "BEGIN":
                return true;
            case "IF": // DROP TABLE IF EXISTS ...
                return p is not ("TABLE" or "VIEW" or "PROCEDURE" or "PROC" or "TRIGGER" or "INDEX" or "DATABASE" or "FUNCTION" or "SCHEMA" or "TYPE" or "USER" or "LOGIN" or "COLUMN" or "CONSTRAINT");
            default:
                return Always.Contains(tok.Text) && !(tok.Is("CREATE") && first == "CREATE") && !(tok.Is("INSERT") && p is "ON" or "FOR" or ",");
        }
    }
}

// Rewrites one statement's tokens (expressions, names, TOP, + and the functions) into SQLite.
sealed class Translator
{
    readonly Session _s;
    public Translator(Session s) { _s = s; }

    static readonly HashSet<string> NotOperandEnd = new(StringComparer.OrdinalIgnoreCase)
    {
        "SELECT", "WHERE", "AND", "OR", "NOT", "THEN", "ELSE", "WHEN", "ON", "BY", "AS", "IN", "IS", "LIKE", "SET",
        "VALUES", "RETURN", "CASE", "FROM", "HAVING", "BETWEEN", "DISTINCT", "TOP", "EXISTS", "JOIN", "INTO", "UNION", "ALL",
    };

    public string Sql(List<Tok> toks) => Emit(Rewrite(toks));

    public List<Tok> Rewrite(List<Tok> input)
    {
        var t = new List<Tok>(input);
        Names(t);
        UpdateTargets(t);
        NestedJoins(t);
        Functions(t);
        Top(t);
        SelectAliases(t);
        Plus(t);
        return t;
    }

    public static string Emit(IEnumerable<Tok> toks)
    {
        var sb = new StringBuilder();
        foreach (var t in toks)
        {
            if (sb.Length > 0) sb.Append(' ');
            switch (t.Kind)
            {
                case TokKind.QId: sb.Append('"').Append(t.Text.Replace("\"", "\"\"")).Append('"'); break;
                case TokKind.Str: sb.Append('\'').Append(NormalizeDate(t.Text).Replace("'", "''")).Append('\''); break;
                case TokKind.Param: sb.Append('@').Append(t.Text.TrimStart('@').ToLowerInvariant()); break;
                case TokKind.Blob: sb.Append("X'").Append(t.Text.Length % 2 == 1 ? "0" + t.Text : t.Text).Append('\''); break;
                default: sb.Append(t.Text); break;
            }
        }
        return sb.ToString();
    }

    static readonly Regex DateLit = new Regex(@"^(\d{4})-?(\d{2})-?(\d{2})(?:[ T](\d{2}):(\d{2})(?::(\d{2})(?:\.(\d{1,3}))?)?)?$");

    // Date literals are kept in SQLite as 'yyyy-MM-dd HH:mm:ss.fff' so that they compare as dates.
    static string NormalizeDate(string s)
    {
        var m = DateLit.Match(s);
        if (!m.Success || (s.Length == 8 && !s.StartsWith("19") && !s.StartsWith("20"))) return s;
        if (!DateTime.TryParse($"{m.Groups[1]}-{m.Groups[2]}-{m.Groups[3]}", out _)) return s;
        string hh = m.Groups[4].Success ? m.Groups[4].Value : "00", mi = m.Groups[5].Success ? m.Groups[5].Value : "00";
        string ss = m.Groups[6].Success ? m.Groups[6].Value : "00", ms = m.Groups[7].Success ? m.Groups[7].Value.PadRight(3, '0') : "000";
        return $"{m.Groups[1]}-{m.Groups[2]}-{m.Groups[3]} {hh}:{mi}:{ss}.{ms}";
    }

    public static int Close(List<Tok> t, int open)
    {
        int d = 0;
        for (int k = open; k < t.Count; k++)
        {
            if (t[k].IsOp("(")) d++;
            else if (t[k].IsOp(")") && --d == 0) return k;
        }
        throw new SqlError(102, "Incorrect syntax: missing ')'.");
    }

    // Splits the tokens between two positions at the commas of depth 0.
    public static List<List<Tok>> Split(List<Tok> t, int from, int to)
    {
        var r = new List<List<Tok>> { new List<Tok>() };
        int d = 0;
        for (int k = from; k < to; k++)
        {
            if (t[k].IsOp("(")) d++;
            else if (t[k].IsOp(")")) d--;
            if (d == 0 && t[k].IsOp(",")) { r.Add(new List<Tok>()); continue; }
            r[^1].Add(t[k]);
        }
        return r;
    }

    // A name written as schema.object, or db.schema.object: dbo goes, other schemas stay in the name.
    public static string ObjectName(string qualified)
    {
        var parts = Lexer.Lex(qualified).Where(x => !x.IsOp(".")).Select(x => x.Text).ToList();
        if (parts.Count == 0) return qualified;
        if (parts.Count >= 3) parts = parts.Skip(parts.Count - 2).ToList();
        if (parts.Count == 2 && (parts[0].Equals("dbo", StringComparison.OrdinalIgnoreCase) || parts[0] == "")) parts.RemoveAt(0);
        return string.Join(".", parts);
    }

    string Virtual(string schema, string name)
    {
        string db = _s.CurrentDb.Replace("'", "''");
        static string Own(string col) => $"{col} NOT LIKE 'sqlite!_%' ESCAPE '!' AND {col} NOT LIKE '!_!_%' ESCAPE '!'";
        string own = Own("name");
        switch ((schema + "." + name).ToLowerInvariant())
        {
            case "sys.server_principals":
            case "sys.syslogins":
            case "sys.database_principals":
                // Each of these principal views gives the single login sa, whatever logins or
                // users exist.
                return "(SELECT 'sa' AS name, 'S' AS type, 1 AS principal_id)";
            case "sys.databases":
            case "sys.sysdatabases":
                return "(" + string.Join(" UNION ALL ", _s.Server.DatabaseNames().Select(d => $"SELECT '{d.Replace("'", "''")}' AS name, {_s.Server.DbId(d)} AS database_id, {_s.Server.DbId(d)} AS dbid")) + ")";
            case "sys.objects":
            case "sys.tables":
            case "sys.views":
            case "sys.procedures":
            case "sys.sysobjects":
            case "dbo.sysobjects":
                string filter = name.ToLowerInvariant() switch { "tables" => "type = 'table' AND ", "views" => "type = 'view' AND ", _ => "" };
                if (name.Equals("procedures", StringComparison.OrdinalIgnoreCase))
                    return "(SELECT name, 'P' AS type, 'P' AS xtype, 0 AS object_id, 0 AS id FROM __procs)";
                return $"(SELECT name, CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' WHEN 'trigger' THEN 'TR' ELSE 'IX' END AS type, CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' WHEN 'trigger' THEN 'TR' ELSE 'IX' END AS xtype, rowid AS object_id, rowid AS id FROM sqlite_master WHERE {filter}{own}{(filter == "" ? " UNION ALL SELECT name, 'P', 'P', 0, 0 FROM __procs" : "")})";
            case "information_schema.tables":
                // TABLE_SCHEMA is always dbo here, whatever schema an object belongs to in SQL
                // Server.
                return $"(SELECT '{db}' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE FROM sqlite_master WHERE type IN ('table','view') AND {own})";
            case "information_schema.views":
                return $"(SELECT '{db}' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, sql AS VIEW_DEFINITION FROM sqlite_master WHERE type = 'view')";
            case "information_schema.columns":
                return $"(SELECT '{db}' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, " +
                       "CASE WHEN p.\"notnull\" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, " +
                       "CASE WHEN instr(p.type, '(') > 0 THEN lower(trim(substr(p.type, 1, instr(p.type, '(') - 1))) ELSE lower(p.type) END AS DATA_TYPE, " +
                       "CASE WHEN instr(p.type, '(') > 0 THEN CASE WHEN lower(p.type) LIKE '%(max)%' THEN -1 ELSE CAST(substr(p.type, instr(p.type, '(') + 1) AS INTEGER) END END AS CHARACTER_MAXIMUM_LENGTH " +
                       $"FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND {Own("m.name")})";
            case "information_schema.routines":
                return $"(SELECT '{db}' AS ROUTINE_CATALOG, 'dbo' AS ROUTINE_SCHEMA, name AS ROUTINE_NAME, 'PROCEDURE' AS ROUTINE_TYPE FROM __procs)";
        }
        return null;
    }

    void Names(List<Tok> t)
    {
        for (int k = 0; k + 2 < t.Count; k++)
        {
            if (!t[k].IsName || !(t[k + 1].IsOp(".")) || k > 0 && t[k - 1].IsOp(".")) continue;
            // db.dbo.object or db..object: the current database's object, or one of another database attached to the connection
            int objAt = -1;
            if (k + 4 < t.Count && t[k + 2].Is("dbo") && t[k + 3].IsOp(".") && t[k + 4].IsName) objAt = k + 4;
            else if (t[k + 2].IsOp(".") && k + 3 < t.Count && t[k + 3].IsName) objAt = k + 3;
            if (objAt > 0)
            {
                var db = t[k].Text;
                var obj = t[objAt];
                var repl = new List<Tok>();
                if (!db.Equals(_s.CurrentDb, StringComparison.OrdinalIgnoreCase))
                {
                    repl.Add(new Tok(TokKind.QId, _s.Attach(db)));
                    repl.Add(Tok.O("."));
                }
                repl.Add(obj);
                t.Splice(k, objAt - k + 1, repl);
                continue;
            }
            if (!t[k + 2].IsName) continue;
            string schema = t[k].Text, name = t[k + 2].Text;
            if (schema.Equals("dbo", StringComparison.OrdinalIgnoreCase))
            {
                var v = Virtual(schema, name);
                if (v != null) t.Splice(k, 3, Lexer.Lex(v)); else t.RemoveRange(k, 2);
            }
            else if (schema.Equals("sys", StringComparison.OrdinalIgnoreCase) || schema.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase))
            {
                var v = Virtual(schema, name) ?? throw new SqlError(208, $"Invalid object name '{schema}.{name}'.");
                t.Splice(k, 3, Lexer.Lex(v));
            }
            else if (schema.Equals("maelstrom", StringComparison.OrdinalIgnoreCase))
                t.Splice(k, 3, new List<Tok> { new Tok(TokKind.QId, schema.ToLowerInvariant() + "." + name) });
        }
        for (int k = 0; k < t.Count; k++)
        {
            if (t[k].Kind == TokKind.Word && (t[k].Is("sysobjects") || t[k].Is("sysdatabases")) && (k == 0 || !t[k - 1].IsOp(".")))
                t.Splice(k, 1, Lexer.Lex(Virtual("sys", t[k].Text)));
            // table hints: WITH (NOLOCK) or (NOLOCK)
            if (t[k].IsOp("(") && k + 2 < t.Count && t[k + 1].Kind == TokKind.Word && Hints.Contains(t[k + 1].Text) && k > 0)
            {
                // Table hints are removed, so they have no effect on locking or isolation, while
                // SQL Server honours them.
                int c = Close(t, k);
                int from = t[k - 1].Is("WITH") ? k - 1 : k;
                t.RemoveRange(from, c - from + 1);
                k = from - 1;
            }
        }
    }

    static readonly HashSet<string> Hints = new(StringComparer.OrdinalIgnoreCase)
    { "NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "XLOCK", "PAGLOCK", "READUNCOMMITTED", "READCOMMITTED", "SERIALIZABLE", "REPEATABLEREAD", "NOWAIT" };

    static readonly Dictionary<string, string> Renamed = new(StringComparer.OrdinalIgnoreCase)
    {
        ["isnull"] = "ifnull", ["len"] = "tsql_len", ["charindex"] = "tsql_charindex", ["substring"] = "substr",
        ["left"] = "tsql_left", ["right"] = "tsql_right", ["newid"] = "tsql_newid", ["count_big"] = "count",
        ["isnumeric"] = "tsql_isnumeric", ["ceiling"] = "tsql_ceiling", ["floor"] = "tsql_floor", ["space"] = "tsql_space",
        ["replicate"] = "tsql_replicate", ["str"] = "tsql_str", ["datefromparts"] = "tsql_datefromparts", ["eomonth"] = "tsql_eomonth",
        ["getdate"] = "tsql_getdate", ["sysdatetime"] = "tsql_getdate", ["getutcdate"] = "tsql_getutcdate", ["sysutcdatetime"] = "tsql_getutcdate",
        ["scope_identity"] = "last_insert_rowid", ["square"] = "tsql_square", ["datalength"] = "tsql_datalength", ["power"] = "tsql_power", ["sign"] = "sign", ["round"] = "tsql_round",
    };

    void Functions(List<Tok> t)
    {
        for (int k = 0; k < t.Count; k++)
        {
            var w = t[k];
            if (w.Kind == TokKind.Param)
            {
                // @@ROWCOUNT maps to SQLite's changes(), which counts only rows changed by INSERT,
                // UPDATE or DELETE, while SQL Server's also counts the rows a SELECT returned.
                // @@TRANCOUNT is only 0 or 1, though SQL Server counts nested BEGIN TRAN levels.
                // @@ERROR is always 0, not the last statement's error number.
                string g = w.Text.ToUpperInvariant() switch
                {
                    "@@IDENTITY" => "last_insert_rowid ( )",
                    "@@ROWCOUNT" => "changes ( )",
                    "@@VERSION" => "'Microsoft SQL Server 2019 (stand-in on SQLite)'",
                    "@@SERVERNAME" => "'" + Environment.MachineName.Replace("'", "''") + "'",
                    "@@SPID" => _s.Spid.ToString(),
                    "@@TRANCOUNT" => _s.InTran ? "1" : "0",
                    "@@ERROR" => "0",
                    "@@LANGUAGE" => "'us_english'",
                    _ => null,
                };
                if (g != null) t.Splice(k, 1, Lexer.Lex(g));
                continue;
            }
            if (w.Kind != TokKind.Word) continue;
            if (w.Is("CURRENT_TIMESTAMP")) { t.Splice(k, 1, Lexer.Lex("tsql_getdate ( )")); continue; }
            if (k + 1 >= t.Count || !t[k + 1].IsOp("(") || (k > 0 && t[k - 1].IsOp("."))) continue;
            int close = Close(t, k + 1);
            string name = w.Text.ToLowerInvariant();
            switch (name)
            {
                case "dateadd": case "datediff": case "datepart": case "datename":
                    if (t[k + 2].Kind == TokKind.Word) t[k + 2] = Tok.S(t[k + 2].Text.ToLowerInvariant());
                    t[k] = Tok.W("tsql_" + name);
                    break;
                case "year": case "month": case "day":
                    t[k] = Tok.W("tsql_datepart");
                    t.InsertRange(k + 2, new[] { Tok.S(name), Tok.O(",") });
                    break;
                case "convert":
                {
                    int tEnd = k + 3;
                    if (tEnd < t.Count && t[tEnd].IsOp("(")) tEnd = Close(t, tEnd) + 1;
                    var type = Emit(t.GetRange(k + 2, tEnd - k - 2));
                    t.Splice(k, tEnd - k, new List<Tok> { Tok.W("tsql_convert"), Tok.O("("), Tok.S(type) });
                    break;
                }
                case "try_convert":
                    t[k] = Tok.W("convert");
                    k--;
                    break;
                case "cast":
                case "try_cast":
                {
                    int d = 0, asAt = -1;
                    for (int j = k + 1; j < close; j++)
                    {
                        if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")")) d--;
                        if (d == 1 && t[j].Is("AS")) asAt = j;
                    }
                    if (asAt < 0) break;
                    var type = Emit(t.GetRange(asAt + 1, close - asAt - 1));
                    var expr = t.GetRange(k + 2, asAt - k - 2);
                    var repl = new List<Tok> { Tok.W("tsql_convert"), Tok.O("("), Tok.S(type), Tok.O(",") };
                    repl.AddRange(expr);
                    repl.Add(Tok.O(")"));
                    t.Splice(k, close - k + 1, repl);
                    break;
                }
                case "object_id":
                {
                    var args = Split(t, k + 2, close);
                    string sql = "NULL";
                    if (args[0].Count == 1 && args[0][0].Kind == TokKind.Str)
                    {
                        var obj = ObjectName(args[0][0].Text).Replace("'", "''");
                        // A name of a temporary table, one starting with # or tempdb, always gives
                        // NULL, while SQL Server returns that table's id when it exists.
                        if (!obj.StartsWith("#") && !obj.StartsWith("tempdb", StringComparison.OrdinalIgnoreCase))
                            sql = $"( SELECT rowid FROM sqlite_master WHERE name = '{obj}' COLLATE NOCASE UNION ALL SELECT -rowid FROM __procs WHERE name = '{obj}' COLLATE NOCASE LIMIT 1 )";
                    }
                    t.Splice(k, close - k + 1, Lexer.Lex(sql));
                    break;
                }
                case "db_id":
                {
                    object id;
                    if (close == k + 2) id = _s.Server.DbId(_s.CurrentDb);
                    else if (close == k + 3 && t[k + 2].Kind == TokKind.Str) id = _s.Server.DbId(t[k + 2].Text);
                    else throw new SqlError(102, "db_id takes a database name.");
                    t.Splice(k, close - k + 1, Lexer.Lex(id?.ToString() ?? "NULL"));
                    break;
                }
                // DB_NAME ignores any argument and always gives the current database, while SQL
                // Server's DB_NAME(id) names the database with that id.
                case "db_name":
                    t.Splice(k, close - k + 1, new List<Tok> { Tok.S(_s.CurrentDb) });
                    break;
                case "serverproperty":
                {
                    string prop = close == k + 3 ? t[k + 2].Text.ToLowerInvariant() : "";
                    // SERVERPROPERTY answers from fixed values, and any property not listed here
                    // gives NULL.
                    string v = prop switch
                    {
                        "productversion" => "'15.0.2000.5'",
                        "productlevel" => "'RTM'",
                        "edition" => "'Developer Edition (64-bit)'",
                        "engineedition" => "3",
                        "machinename" or "servername" => "'" + Environment.MachineName.Replace("'", "''") + "'",
                        "collation" => "'SQL_Latin1_General_CP1_CI_AS'",
                        _ => "NULL",
                    };
                    t.Splice(k, close - k + 1, Lexer.Lex(v));
                    break;
                }
                case "ident_current":
                {
                    var obj = close == k + 3 ? ObjectName(t[k + 2].Text).Replace("'", "''") : "";
                    t.Splice(k, close - k + 1, Lexer.Lex($"( SELECT seq FROM sqlite_sequence WHERE name = '{obj}' COLLATE NOCASE )"));
                    break;
                }
                default:
                    if ((name == "left" || name == "right") && k > 0 && t[k - 1].Is("JOIN")) break;
                    if (Renamed.TryGetValue(name, out var r)) t[k] = Tok.W(r);
                    break;
            }
        }
    }

    // TOP n becomes LIMIT n at the end of its SELECT; TOP (100) PERCENT goes.
    void Top(List<Tok> t)
    {
        for (int k = 0; k < t.Count; k++)
        {
            if (!t[k].Is("TOP") || k == 0) continue;
            int sel = k - 1;
            if (t[sel].Is("DISTINCT") || t[sel].Is("ALL")) sel--;
            if (sel < 0 || !t[sel].Is("SELECT")) continue;
            int end = k + 2;
            List<Tok> limit;
            if (t[k + 1].IsOp("(")) { end = Close(t, k + 1) + 1; limit = t.GetRange(k + 2, end - k - 3); }
            else limit = new List<Tok> { t[k + 1] };
            // TOP n PERCENT is removed with no limit put in its place, so every row comes back.
            // WITH TIES is dropped, so the tied rows past n that SQL Server would add are left
            // out.
            bool percent = end < t.Count && t[end].Is("PERCENT");
            if (percent) end++;
            if (end + 1 < t.Count && t[end].Is("WITH") && t[end + 1].Is("TIES")) end += 2;
            t.RemoveRange(k, end - k);
            if (percent) continue;
            int d = 0, j = k;
            for (; j < t.Count; j++)
            {
                if (t[j].IsOp("(")) d++;
                else if (t[j].IsOp(")")) { if (d == 0) break; d--; }
                else if (d == 0 && (t[j].Is("UNION") || t[j].Is("EXCEPT") || t[j].Is("INTERSECT") || t[j].IsOp(";"))) break;
            }
            var ins = new List<Tok> { Tok.W("LIMIT"), Tok.O("(") };
            ins.AddRange(limit);
            ins.Add(Tok.O(")"));
            t.InsertRange(j, ins);
        }
    }

    // SELECT alias = expr becomes SELECT expr AS alias.
    void SelectAliases(List<Tok> t)
    {
        for (int k = 0; k < t.Count; k++)
        {
            if (!t[k].Is("SELECT")) continue;
            int start = k + 1;
            if (start < t.Count && (t[start].Is("DISTINCT") || t[start].Is("ALL"))) start++;
            int d = 0, end = start;
            for (; end < t.Count; end++)
            {
                if (t[end].IsOp("(")) d++;
                else if (t[end].IsOp(")")) { if (d == 0) break; d--; }
                else if (d == 0 && (t[end].Is("FROM") || t[end].Is("INTO") || t[end].Is("WHERE") || t[end].Is("UNION") || t[end].Is("ORDER") || t[end].Is("GROUP") || t[end].Is("LIMIT") || t[end].IsOp(";"))) break;
            }
            var items = Split(t, start, end);
            if (!items.Any(i => i.Count > 2 && i[0].IsName && i[1].IsOp("="))) continue;
            var repl = new List<Tok>();
            foreach (var i in items)
            {
                if (repl.Count > 0) repl.Add(Tok.O(","));
                if (i.Count > 2 && i[0].IsName && i[1].IsOp("="))
                {
                    repl.AddRange(i.Skip(2));
                    repl.Add(Tok.W("AS"));
                    repl.Add(new Tok(TokKind.QId, i[0].Text));
                }
                else repl.AddRange(i);
            }
            t.Splice(start, end - start, repl);
        }
    }

    // UPDATE t SET t.col = ... : SQLite takes the column name alone.
    static void UpdateTargets(List<Tok> t)
    {
        if (t.Count == 0 || !t[0].Is("UPDATE")) return;
        int set = t.FindIndex(x => x.Is("SET"));
        if (set < 0) return;
        int d = 0;
        bool start = true;
        for (int k = set + 1; k < t.Count; k++)
        {
            if (t[k].IsOp("(")) d++;
            else if (t[k].IsOp(")")) d--;
            if (d != 0) { start = false; continue; }
            if (t[k].Is("WHERE") || t[k].Is("FROM")) break;
            if (start && k + 3 < t.Count && t[k].IsName && t[k + 1].IsOp(".") && t[k + 2].IsName && t[k + 3].IsOp("="))
                t.RemoveRange(k, 2);
            start = t[k].IsOp(",");
        }
    }

    static readonly HashSet<string> JoinWords = new(StringComparer.OrdinalIgnoreCase) { "LEFT", "RIGHT", "FULL", "INNER", "CROSS", "JOIN", "OUTER" };
    static readonly HashSet<string> FromEnd = new(StringComparer.OrdinalIgnoreCase) { "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "LIMIT", "FOR", "OPTION" };

    // T-SQL's nested joins (A JOIN B JOIN C ON c1 ON c2: each ON closes the latest open JOIN) get the
    // parentheses SQLite needs: A JOIN (B JOIN C ON c1) ON c2.
    static void NestedJoins(List<Tok> t)
    {
        for (int k = 0; k < t.Count; k++)
        {
            if (!t[k].Is("FROM")) continue;
            int d = 0, end = k + 1;
            for (; end < t.Count; end++)
            {
                if (t[end].IsOp("(")) d++;
                else if (t[end].IsOp(")")) { if (d == 0) break; d--; }
                else if (d == 0 && (FromEnd.Contains(t[end].Text) && t[end].Kind == TokKind.Word || t[end].IsOp(";"))) break;
            }
            var clause = t.GetRange(k + 1, end - k - 1);
            if (!IsNested(clause)) continue;
            int pos = 0;
            var r = JoinChain(clause, ref pos, false);
            if (pos != clause.Count) continue;
            t.Splice(k + 1, end - k - 1, r);
        }
    }

    static bool IsJoinAt(List<Tok> c, int i) => i < c.Count && c[i].Kind == TokKind.Word && JoinWords.Contains(c[i].Text);

    // A join operator that follows a table without an ON in between.
    static bool IsNested(List<Tok> c)
    {
        int d = 0, open = 0;
        for (int i = 0; i < c.Count; i++)
        {
            if (c[i].IsOp("(")) d++;
            else if (c[i].IsOp(")")) d--;
            if (d != 0) continue;
            if (c[i].Is("JOIN") && !(i > 0 && c[i - 1].Is("CROSS"))) { open++; if (open > 1) return true; }
            if (c[i].Is("ON")) open--;
        }
        return false;
    }

    static List<Tok> Primary(List<Tok> c, ref int i)
    {
        var r = new List<Tok>();
        if (c[i].IsOp("(")) { int e = Close(c, i); r.AddRange(c.GetRange(i, e - i + 1)); i = e + 1; }
        else
        {
            r.Add(c[i++]);
            while (i + 1 < c.Count && c[i].IsOp(".")) { r.Add(c[i]); r.Add(c[i + 1]); i += 2; }
            if (i < c.Count && c[i].IsOp("(")) { int e = Close(c, i); r.AddRange(c.GetRange(i, e - i + 1)); i = e + 1; }
        }
        if (i < c.Count && c[i].Is("AS")) r.Add(c[i++]);
        if (i < c.Count && (c[i].Kind == TokKind.QId || c[i].Kind == TokKind.Word && !JoinWords.Contains(c[i].Text) && !c[i].Is("ON"))) r.Add(c[i++]);
        return r;
    }

    static List<Tok> JoinOp(List<Tok> c, ref int i)
    {
        var r = new List<Tok>();
        while (i < c.Count && !c[i].Is("JOIN")) r.Add(c[i++]);
        r.Add(c[i++]);
        return r;
    }

    static List<Tok> Condition(List<Tok> c, ref int i)
    {
        var r = new List<Tok>();
        int d = 0;
        for (; i < c.Count; i++)
        {
            if (c[i].IsOp("(")) d++;
            else if (c[i].IsOp(")")) d--;
            if (d == 0 && (IsJoinAt(c, i) || c[i].Is("ON") || c[i].IsOp(","))) break;
            r.Add(c[i]);
        }
        return r;
    }

    // nested: the right side of a JOIN, which takes further joins until an ON that is not its own.
    static List<Tok> JoinChain(List<Tok> c, ref int i, bool nested)
    {
        var left = Primary(c, ref i);
        while (i < c.Count && (IsJoinAt(c, i) || (!nested && c[i].IsOp(","))))
        {
            if (c[i].IsOp(",")) { left.Add(c[i++]); left.AddRange(Primary(c, ref i)); continue; }
            var op = JoinOp(c, ref i);
            bool cross = op[0].Is("CROSS");
            var right = cross ? Primary(c, ref i) : JoinChain(c, ref i, true);
            left.AddRange(op);
            if (HasJoin(right)) { left.Add(Tok.O("(")); left.AddRange(right); left.Add(Tok.O(")")); }
            else left.AddRange(right);
            if (cross) continue;
            if (i >= c.Count || !c[i].Is("ON")) return left; // unbalanced: left to SQLite as it is
            left.Add(c[i++]);
            left.AddRange(Condition(c, ref i));
        }
        return left;
    }

    static bool HasJoin(List<Tok> t)
    {
        int d = 0;
        foreach (var x in t)
        {
            if (x.IsOp("(")) d++;
            else if (x.IsOp(")")) d--;
            else if (d == 0 && x.Is("JOIN")) return true;
        }
        return false;
    }

    static bool OperandEnd(Tok x) =>
        x.Kind is TokKind.Str or TokKind.Num or TokKind.Param or TokKind.QId or TokKind.Blob || x.IsOp(")") ||
        (x.Kind == TokKind.Word && !NotOperandEnd.Contains(x.Text));

    // Start of the primary that ends at e (a name, literal, call, (...) or CASE ... END).
    static int PrimaryStart(List<Tok> t, int e)
    {
        var x = t[e];
        int s = e;
        if (x.IsOp(")"))
        {
            int d = 0;
            for (s = e; s >= 0; s--)
            {
                if (t[s].IsOp(")")) d++;
                else if (t[s].IsOp("(") && --d == 0) break;
            }
            if (s > 0 && t[s - 1].Kind == TokKind.Word && !NotOperandEnd.Contains(t[s - 1].Text)) s--;
        }
        else if (x.Is("END"))
        {
            int d = 0;
            for (s = e; s >= 0; s--)
            {
                if (t[s].Is("END")) d++;
                else if (t[s].Is("CASE") && --d == 0) break;
            }
        }
        while (s >= 2 && t[s - 1].IsOp(".") && t[s - 2].IsName) s -= 2;
        if (s >= 1 && (t[s - 1].IsOp("-") || t[s - 1].IsOp("+")) && (s < 2 || !OperandEnd(t[s - 2]))) s--;
        return s;
    }

    static int PrimaryEnd(List<Tok> t, int s)
    {
        while (s < t.Count && (t[s].IsOp("-") || t[s].IsOp("+") || t[s].Is("NOT"))) s++;
        if (s >= t.Count) return t.Count - 1;
        var x = t[s];
        int e = s;
        if (x.IsOp("(")) e = Close(t, s);
        else if (x.Is("CASE"))
        {
            int d = 0;
            for (e = s; e < t.Count; e++)
            {
                if (t[e].Is("CASE")) d++;
                else if (t[e].Is("END") && --d == 0) break;
            }
        }
        else
        {
            while (e + 2 < t.Count && t[e + 1].IsOp(".") && (t[e + 2].IsName || t[e + 2].IsOp("*"))) e += 2;
            if (e + 1 < t.Count && t[e + 1].IsOp("(") && t[e].Kind == TokKind.Word) e = Close(t, e + 1);
        }
        return e;
    }

    // a + b goes to tsql_add(a, b), which adds numbers and joins strings as SQL Server does.
    void Plus(List<Tok> t)
    {
        for (int k = 1; k < t.Count - 1; k++)
        {
            if (!t[k].IsOp("+") || !OperandEnd(t[k - 1])) continue;
            int ls = PrimaryStart(t, k - 1);
            while (ls >= 2 && (t[ls - 1].IsOp("*") || t[ls - 1].IsOp("/") || t[ls - 1].IsOp("%") || t[ls - 1].IsOp("-")) && OperandEnd(t[ls - 2]))
                ls = PrimaryStart(t, ls - 2);
            int re = PrimaryEnd(t, k + 1);
            while (re + 2 < t.Count && (t[re + 1].IsOp("*") || t[re + 1].IsOp("/") || t[re + 1].IsOp("%")))
                re = PrimaryEnd(t, re + 2);
            var repl = new List<Tok> { Tok.W("tsql_add"), Tok.O("(") };
            repl.AddRange(t.GetRange(ls, k - ls));
            repl.Add(Tok.O(","));
            repl.AddRange(t.GetRange(k + 1, re - k));
            repl.Add(Tok.O(")"));
            t.Splice(ls, re - ls + 1, repl);
            k = ls;
        }
    }
}

static class ListExt
{
    public static void Splice<T>(this List<T> l, int at, int count, IEnumerable<T> with)
    {
        l.RemoveRange(at, count);
        l.InsertRange(at, with);
    }
}
