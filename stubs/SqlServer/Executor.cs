// Stand-in for Microsoft SQL Server: runs the statements of a batch, a sp_executesql call or a
// stored procedure against the session's SQLite database and writes their results as TDS tokens.
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

sealed class Executor
{
    readonly Session _s;
    readonly TokenWriter _w;
    readonly bool _inProc;
    readonly Translator _tr;
    Dictionary<string, object> _p = new(StringComparer.OrdinalIgnoreCase);

    public Executor(Session s, TokenWriter w, bool inProc)
    {
        _s = s; _w = w; _inProc = inProc;
        _tr = new Translator(s);
    }

    byte DoneToken => _inProc ? (byte)0xFF : (byte)0xFD;

    void Done(ushort status, ushort curCmd = 0, long count = 0) => _w.Done(DoneToken, (ushort)(status | TokenWriter.DoneMore), curCmd, count);

    void Finish(bool error)
    {
        if (_inProc)
        {
            _w.ReturnStatus(error ? -6 : 0);
            _w.Done(0xFE, error ? TokenWriter.DoneError : (ushort)0, 0, 0);
        }
        else _w.Done(0xFD, error ? TokenWriter.DoneError : (ushort)0, 0, 0);
    }

    void Error(Exception e)
    {
        int number = 50000;
        string msg = e.Message;
        if (e is SqlError se) number = se.Number;
        else if (e is SqliteException sq) (number, msg) = MapSqlite(sq.Message);
        _w.Message(true, number, 16, msg, Session.ServerName);
    }

    static (int, string) MapSqlite(string m)
    {
        m = Regex.Replace(m, @"^SQLite Error \d+: ", "").Trim('\'', ' ', '.');
        Match x;
        if ((x = Regex.Match(m, @"no such table: (?:main\.)?(.+)$")).Success) return (208, $"Invalid object name '{x.Groups[1].Value}'.");
        if ((x = Regex.Match(m, @"no such view: (?:main\.)?(.+)$")).Success) return (3701, $"Cannot drop the view '{x.Groups[1].Value}', because it does not exist or you do not have permission.");
        if ((x = Regex.Match(m, @"no such column: (.+)$")).Success) return (207, $"Invalid column name '{x.Groups[1].Value}'.");
        if ((x = Regex.Match(m, @"(?:table|view|index) ""?(.+?)""? already exists")).Success) return (2714, $"There is already an object named '{x.Groups[1].Value}' in the database.");
        if (m.Contains("UNIQUE constraint failed") || m.Contains("PRIMARY KEY")) return (2627, $"Violation of PRIMARY KEY or UNIQUE constraint: cannot insert duplicate key ({m}).");
        if ((x = Regex.Match(m, @"NOT NULL constraint failed: (\w+)\.(\w+)")).Success) return (515, $"Cannot insert the value NULL into column '{x.Groups[2].Value}', table '{x.Groups[1].Value}'; column does not allow nulls. INSERT fails.");
        if (m.Contains("values were supplied") || m.Contains("values for") && m.Contains("columns")) return (213, "Column name or number of supplied values does not match table definition.");
        if ((x = Regex.Match(m, @"Must add values for the following parameters: (@\w+)")).Success) return (137, $"Must declare the scalar variable \"{x.Groups[1].Value}\".");
        if (m.Contains("syntax error")) return (102, "Incorrect syntax: " + m);
        if (m.Contains("no such function")) return (195, m + " is not a recognized built-in function name.");
        return (50000, m);
    }

    public void RunBatch(string sql, Dictionary<string, object> prms)
    {
        foreach (var kv in prms) _p[kv.Key] = kv.Value;
        bool error = false;
        try
        {
            foreach (var st in Parser.Parse(Lexer.Lex(sql))) Run(st);
        }
        catch (Exception e)
        {
            Error(e);
            error = true;
        }
        Finish(error);
    }

    // An RPC naming a procedure (system or created with CREATE PROCEDURE).
    public void RunProcedureCall(string proc, List<(string name, object value)> pars)
    {
        bool error = false;
        try
        {
            if (!SystemProcedure(proc)) CallProcedure(proc, pars);
        }
        catch (Exception e)
        {
            Error(e);
            error = true;
        }
        Finish(error);
    }

    void Run(Stmt st)
    {
        switch (st)
        {
            case IfStmt i:
                if (Truth(i.Cond)) Run(i.Then);
                else if (i.Else != null) Run(i.Else);
                break;
            case BlockStmt b:
                foreach (var x in b.Body) Run(x);
                break;
            case SimpleStmt s:
                Simple(s.T);
                break;
        }
    }

    bool Truth(List<Tok> cond) => Convert.ToInt64(Scalar("SELECT CASE WHEN " + _tr.Sql(cond) + " THEN 1 ELSE 0 END")) == 1;

    SqliteCommand Command(string sql)
    {
        var cmd = _s.Connection.CreateCommand();
        cmd.CommandText = sql;
        foreach (var kv in _p)
        {
            var name = "@" + kv.Key.ToLowerInvariant();
            if (sql.Contains(name, StringComparison.Ordinal))
                cmd.Parameters.AddWithValue(name, Values.ToStorage(kv.Value));
        }
        return cmd;
    }

    object Scalar(string sql)
    {
        using var cmd = Command(sql);
        return cmd.ExecuteScalar();
    }

    void NonQuery(string sql)
    {
        using var cmd = Command(sql);
        cmd.ExecuteNonQuery();
    }

    static string Up(List<Tok> t, int i) => i < t.Count && t[i].Kind == TokKind.Word ? t[i].Upper : "";

    /// <summary>
    /// These security and configuration procedures only send a DONE token here, whereas SQL Server
    /// would make the change the procedure names, such as adding a login or setting an option.
    /// </summary>
    static readonly HashSet<string> NoEffectProcs = new(StringComparer.OrdinalIgnoreCase)
    {
        "sp_addrolemember", "sp_droprolemember", "sp_addlogin", "sp_droplogin", "sp_adduser", "sp_dropuser", "sp_grantdbaccess",
        "sp_configure", "sp_changedbowner", "sp_defaultdb", "sp_dboption", "sp_addsrvrolemember", "sp_change_users_login", "sp_updatestats",
    };

    bool SystemProcedure(string proc)
    {
        proc = Translator.ObjectName(proc);
        if (!NoEffectProcs.Contains(proc)) return false;
        Done(0);
        return true;
    }

    void Simple(List<Tok> t)
    {
        string w0 = Up(t, 0), w1 = Up(t, 1);
        switch (w0)
        {
            case "USE":
            {
                var name = t[1].Text;
                if (!_s.Server.Exists(name)) throw new SqlError(911, $"Database '{name}' does not exist. Make sure that the name is entered correctly.");
                var old = _s.CurrentDb;
                _s.CloseConnection();
                _s.CurrentDb = name;
                _w.EnvChange(1, name, old);
                _w.Message(false, 5701, 0, $"Changed database context to '{name}'.", Session.ServerName);
                Done(0);
                return;
            }
            case "SET":
                // Only SET of a variable does anything. Options such as SET NOCOUNT ON have no
                // effect here, so row counts still go out, unlike SQL Server.
                if (t.Count > 2 && t[1].Kind == TokKind.Param) { _p[t[1].Text.TrimStart('@')] = Scalar("SELECT " + _tr.Sql(t.Skip(3).ToList())); }
                Done(0);
                return;
            case "DECLARE":
                foreach (var d in Translator.Split(t, 1, t.Count))
                    if (d.Count > 0 && d[0].Kind == TokKind.Param)
                    {
                        int eq = d.FindIndex(x => x.IsOp("="));
                        _p[d[0].Text.TrimStart('@')] = eq > 0 ? Scalar("SELECT " + _tr.Sql(d.Skip(eq + 1).ToList())) : null;
                    }
                Done(0);
                return;
            // PRINT sends no message here, unlike SQL Server, which sends its text as an
            // informational message. RETURN does not end the batch or procedure here, so later
            // statements still run, whereas SQL Server stops at RETURN.
            case "PRINT": case "CHECKPOINT": case "DBCC": case "GRANT": case "DENY": case "REVOKE": case "RETURN":
                Done(0);
                return;
            case "BEGIN": case "COMMIT": case "ROLLBACK": case "SAVE":
                Transaction(w0);
                return;
            case "BACKUP": Backup(t); return;
            case "RESTORE": Restore(t); return;
            case "EXEC": case "EXECUTE": Exec(t); return;
            case "TRUNCATE":
                // TRUNCATE becomes DELETE, which leaves SQLite's AUTOINCREMENT counter where it
                // was, whereas SQL Server's TRUNCATE TABLE resets the identity to its seed.
                Query(_tr.Sql(new List<Tok> { Tok.W("DELETE"), Tok.W("FROM") }.Concat(t.Skip(2)).ToList()));
                return;
        }
        if (w0 is "CREATE" or "ALTER" or "DROP")
        {
            int k = 1;
            if (w1 == "OR") k = 3;
            string what = Up(t, k);
            if (what is "LOGIN" or "USER" or "ROLE" or "SCHEMA" or "AUTHORIZATION" || (w0 == "ALTER" && what == "DATABASE"))
            {
                Done(0);
                return;
            }
            switch (what)
            {
                case "DATABASE": Database(w0, t); return;
                case "PROCEDURE": case "PROC": Procedure(w0, t, k); return;
                case "TABLE":
                    if (w0 == "CREATE") { Ddl(TableSql.Create(t, _tr)); return; }
                    if (w0 == "ALTER") { AlterTable(t); return; }
                    DropObjects(t, "TABLE");
                    return;
                case "VIEW":
                    if (w0 == "DROP") { DropObjects(t, "VIEW"); return; }
                    View(t, k);
                    return;
                case "TRIGGER":
                    if (w0 == "DROP") { DropObjects(t, "TRIGGER"); return; }
                    break;
                case "INDEX": case "UNIQUE": case "CLUSTERED": case "NONCLUSTERED":
                    if (w0 == "CREATE") { Ddl(TableSql.CreateIndex(t)); return; }
                    if (w0 == "DROP") { DropIndex(t); return; }
                    break;
            }
        }
        if (w0 == "INSERT") t = InsertColumns(t);
        if (w0 == "DELETE" && t.Count > 1 && !t[1].Is("FROM")) t.Insert(1, Tok.W("FROM"));
        Query(_tr.Sql(t));
    }

    void Ddl(string sql)
    {
        NonQuery(sql);
        Done(0);
    }

    void Transaction(string w0)
    {
        if (w0 == "BEGIN")
        {
            if (!_s.InTran) { NonQuery("BEGIN IMMEDIATE"); _s.InTran = true; _s.TransactionChanged(_w, true); }
        }
        else if (w0 == "COMMIT")
        {
            if (_s.InTran) { NonQuery("COMMIT"); _s.InTran = false; _s.TransactionChanged(_w, false); }
        }
        else if (w0 == "ROLLBACK")
        {
            if (_s.InTran) { NonQuery("ROLLBACK"); _s.InTran = false; _s.TransactionChanged(_w, false); }
        }
        Done(0);
    }

    void Database(string w0, List<Tok> t)
    {
        int k = 2;
        bool ifExists = Up(t, 2) == "IF" && Up(t, 3) == "EXISTS";
        if (ifExists) k = 4;
        var name = t[k].Text;
        if (w0 == "CREATE")
        {
            if (_s.Server.Exists(name)) throw new SqlError(1801, $"Database '{name}' already exists. Choose a different database name.");
            _s.Server.CreateDatabase(name);
        }
        else
        {
            if (!_s.Server.Exists(name))
            {
                if (ifExists) { Done(0); return; }
                throw new SqlError(3701, $"Cannot drop the database '{name}', because it does not exist or you do not have permission.");
            }
            if (name.Equals(_s.CurrentDb, StringComparison.OrdinalIgnoreCase) || name.Equals("master", StringComparison.OrdinalIgnoreCase))
                throw new SqlError(3702, $"Cannot drop database \"{name}\" because it is currently in use.");
            _s.Server.Release(name, _s);
            _s.Server.DeleteFiles(name);
        }
        Done(0);
    }

    static string DiskPath(List<Tok> t)
    {
        int at = t.FindIndex(x => x.Is("DISK"));
        if (at < 0 || at + 2 >= t.Count || t[at + 2].Kind != TokKind.Str) throw new SqlError(102, "Incorrect syntax: DISK = 'path' expected.");
        var p = t[at + 2].Text.Replace('\\', '/');
        if (p.Length > 1 && p[1] == ':') p = p.Substring(2);
        return p;
    }

    void Backup(List<Tok> t)
    {
        if (Up(t, 1) is not ("DATABASE" or "LOG")) throw new SqlError(102, "BACKUP DATABASE expected.");
        var name = t[2].Text;
        if (!_s.Server.Exists(name)) throw new SqlError(911, $"Database '{name}' does not exist. Make sure that the name is entered correctly.");
        var path = DiskPath(t);
        var dir = Path.GetDirectoryName(Path.GetFullPath(path));
        if (!Directory.Exists(dir)) throw new SqlError(3201, $"Cannot open backup device '{path}'. Operating system error 3(The system cannot find the path specified.).");
        if (File.Exists(path)) File.Delete(path);
        // The backup is a plain copy of the SQLite database, not SQL Server's backup format.
        using (var src = new SqliteConnection($"Data Source={_s.Server.PathOf(name)};Mode=ReadOnly;Pooling=False"))
        using (var dst = new SqliteConnection($"Data Source={path};Pooling=False"))
        {
            src.Open();
            dst.Open();
            src.BackupDatabase(dst);
        }
        _w.Message(false, 3014, 0, $"BACKUP DATABASE successfully processed for database '{name}'.", Session.ServerName);
        Done(0);
    }

    void Restore(List<Tok> t)
    {
        string what = Up(t, 1);
        var path = DiskPath(t);
        if (!File.Exists(path)) throw new SqlError(3201, $"Cannot open backup device '{path}'. Operating system error 2(The system cannot find the file specified.).");
        // These only check that the file opens as an SQLite database. HEADERONLY returns no result
        // set, and FILELISTONLY returns one three-column row, where SQL Server describes the
        // backup in many more columns.
        if (what == "VERIFYONLY" || what == "HEADERONLY" || what == "FILELISTONLY")
        {
            using (var c = new SqliteConnection($"Data Source={path};Mode=ReadOnly;Pooling=False"))
            {
                c.Open();
                using var cmd = c.CreateCommand();
                cmd.CommandText = "SELECT count(*) FROM sqlite_master";
                try { cmd.ExecuteScalar(); }
                catch (SqliteException) { throw new SqlError(3241, $"The media family on device '{path}' is incorrectly formed."); }
            }
            if (what == "FILELISTONLY")
            {
                var cols = new List<Column> { new Column { Name = "LogicalName", Kind = ColKind.NVarChar }, new Column { Name = "PhysicalName", Kind = ColKind.NVarChar }, new Column { Name = "Type", Kind = ColKind.NVarChar } };
                _w.ColMetadata(cols);
                _w.Row(cols, new object[] { Path.GetFileNameWithoutExtension(path), path, "D" });
                Done(TokenWriter.DoneCount, 0xC1, 1);
            }
            else Done(0);
            return;
        }
        if (what != "DATABASE") throw new SqlError(102, "RESTORE DATABASE expected.");
        var name = t[2].Text;
        if (name.Equals(_s.CurrentDb, StringComparison.OrdinalIgnoreCase))
            throw new SqlError(3101, "Exclusive access could not be obtained because the database is in use.");
        _s.Server.Release(name, _s);
        _s.Server.DeleteFiles(name);
        File.Copy(path, _s.Server.PathOf(name), true);
        _w.Message(false, 3014, 0, $"RESTORE DATABASE successfully processed for database '{name}'.", Session.ServerName);
        Done(0);
    }

    void Exec(List<Tok> t)
    {
        int k = 1;
        if (k + 1 < t.Count && t[k].Kind == TokKind.Param && t[k + 1].IsOp("=")) k += 2; // @ret = proc
        if (k >= t.Count) throw new SqlError(102, "Incorrect syntax near 'EXEC'.");
        int nameEnd = k;
        while (nameEnd + 2 < t.Count && t[nameEnd + 1].IsOp(".")) nameEnd += 2;
        var proc = string.Concat(t.Skip(k).Take(nameEnd - k + 1).Select(x => x.IsOp(".") ? "." : "[" + x.Text + "]"));
        if (SystemProcedure(proc)) return;
        var pars = new List<(string, object)>();
        if (nameEnd + 1 < t.Count)
            foreach (var a in Translator.Split(t, nameEnd + 1, t.Count))
            {
                if (a.Count == 0) continue;
                string pname = "";
                var expr = a;
                if (a.Count > 2 && a[0].Kind == TokKind.Param && a[1].IsOp("=")) { pname = a[0].Text; expr = a.Skip(2).ToList(); }
                if (expr.Count > 0 && (expr[^1].Is("OUTPUT") || expr[^1].Is("OUT"))) expr.RemoveAt(expr.Count - 1);
                pars.Add((pname, Scalar("SELECT " + _tr.Sql(expr))));
            }
        CallProcedure(proc, pars);
    }

    // ---- stored procedures: kept as T-SQL text in the database's __procs table ----

    public static string TsqlText(IEnumerable<Tok> toks)
    {
        var sb = new StringBuilder();
        foreach (var x in toks)
        {
            if (sb.Length > 0) sb.Append(' ');
            sb.Append(x.Kind switch
            {
                TokKind.QId => "[" + x.Text.Replace("]", "]]") + "]",
                TokKind.Str => "N'" + x.Text.Replace("'", "''") + "'",
                TokKind.Blob => "0x" + x.Text,
                _ => x.Text,
            });
        }
        return sb.ToString();
    }

    void Procedure(string w0, List<Tok> t, int k)
    {
        int nameAt = k + 1;
        int nameEnd = nameAt;
        while (nameEnd + 2 < t.Count && t[nameEnd + 1].IsOp(".")) nameEnd += 2;
        var name = Translator.ObjectName(TsqlText(t.Skip(nameAt).Take(nameEnd - nameAt + 1)));
        if (w0 == "DROP")
        {
            bool ifExists = Up(t, k + 1) == "IF";
            if (ifExists) { nameAt = k + 3; name = Translator.ObjectName(TsqlText(t.Skip(nameAt))); }
            using var cmd = Command("DELETE FROM __procs WHERE name = @__name");
            cmd.Parameters.AddWithValue("@__name", name);
            if (cmd.ExecuteNonQuery() == 0 && !ifExists)
                throw new SqlError(3701, $"Cannot drop the procedure '{name}', because it does not exist or you do not have permission.");
            Done(0);
            return;
        }
        int asAt = t.FindIndex(nameEnd + 1, x => x.Is("AS"));
        if (asAt < 0) throw new SqlError(102, "Incorrect syntax: AS expected in CREATE PROCEDURE.");
        var decl = t.Skip(nameEnd + 1).Take(asAt - nameEnd - 1).ToList();
        if (decl.Count > 1 && decl[0].IsOp("(") && decl[^1].IsOp(")")) decl = decl.Skip(1).Take(decl.Count - 2).ToList();
        decl.RemoveAll(x => x.Is("WITH") || x.Is("RECOMPILE"));
        var body = TsqlText(t.Skip(asAt + 1));
        bool replace = w0 == "ALTER" || Up(t, 1) == "OR";
        using (var cmd = Command((replace ? "INSERT OR REPLACE" : "INSERT") + " INTO __procs (name, params, body) VALUES (@__name, @__params, @__body)"))
        {
            cmd.Parameters.AddWithValue("@__name", name);
            cmd.Parameters.AddWithValue("@__params", TsqlText(decl));
            cmd.Parameters.AddWithValue("@__body", body);
            try { cmd.ExecuteNonQuery(); }
            catch (SqliteException) { throw new SqlError(2714, $"There is already an object named '{name}' in the database."); }
        }
        Done(0);
    }

    void CallProcedure(string proc, List<(string name, object value)> pars)
    {
        var name = Translator.ObjectName(proc);
        string decl, body;
        using (var cmd = Command("SELECT params, body FROM __procs WHERE name = @__name"))
        {
            cmd.Parameters.AddWithValue("@__name", name);
            using var rd = cmd.ExecuteReader();
            if (!rd.Read()) throw new SqlError(2812, $"Could not find stored procedure '{name}'.");
            decl = rd.GetString(0);
            body = rd.GetString(1);
        }
        var inner = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        var declared = Translator.Split(Lexer.Lex(decl), 0, Lexer.Lex(decl).Count).Where(d => d.Count > 0 && d[0].Kind == TokKind.Param).ToList();
        for (int i = 0; i < declared.Count; i++)
        {
            var d = declared[i];
            var pn = d[0].Text.TrimStart('@');
            int eq = d.FindIndex(x => x.IsOp("="));
            object v = eq > 0 ? Scalar("SELECT " + _tr.Sql(d.Skip(eq + 1).Where(x => !x.Is("OUTPUT") && !x.Is("OUT")).ToList())) : null;
            var given = pars.FindIndex(p => p.name.TrimStart('@').Equals(pn, StringComparison.OrdinalIgnoreCase));
            if (given >= 0) v = pars[given].value;
            else if (i < pars.Count && !declared.Any(x => x[0].Text.TrimStart('@').Equals(pars[i].name.TrimStart('@'), StringComparison.OrdinalIgnoreCase))) v = pars[i].value;
            else if (eq < 0) throw new SqlError(201, $"Procedure or function '{name}' expects parameter '@{pn}', which was not supplied.");
            inner[pn] = v;
        }
        var saved = _p;
        _p = inner;
        try
        {
            foreach (var st in Parser.Parse(Lexer.Lex(body))) Run(st);
        }
        finally { _p = saved; }
    }

    // ---- DDL ----

    void View(List<Tok> t, int k)
    {
        int asAt = t.FindIndex(k + 1, x => x.Is("AS"));
        if (asAt < 0) throw new SqlError(102, "Incorrect syntax: AS expected in CREATE VIEW.");
        var head = t.Skip(k + 1).Take(asAt - k - 1).ToList();
        int with = head.FindIndex(x => x.Is("WITH"));
        if (with >= 0) head = head.Take(with).ToList();
        var name = Translator.ObjectName(TsqlText(head.TakeWhile(x => !x.IsOp("("))));
        var cols = head.SkipWhile(x => !x.IsOp("(")).ToList();
        var select = t.Skip(asAt + 1).ToList();
        if (select.Count > 2 && select[^3].Is("WITH") && select[^2].Is("CHECK")) select = select.Take(select.Count - 3).ToList();
        var q = "\"" + name.Replace("\"", "\"\"") + "\"";
        if (Up(t, 0) == "ALTER" || Up(t, 1) == "OR") NonQuery("DROP VIEW IF EXISTS " + q);
        NonQuery("CREATE VIEW " + q + " " + Translator.Emit(cols) + " AS " + _tr.Sql(select));
        Done(0);
    }

    void DropObjects(List<Tok> t, string kind)
    {
        int k = 2;
        bool ifExists = Up(t, 2) == "IF" && Up(t, 3) == "EXISTS";
        if (ifExists) k = 4;
        foreach (var part in Translator.Split(t, k, t.Count))
        {
            var name = Translator.ObjectName(TsqlText(part));
            NonQuery($"DROP {kind} {(ifExists ? "IF EXISTS " : "")}\"{name.Replace("\"", "\"\"")}\"");
        }
        Done(0);
    }

    void DropIndex(List<Tok> t)
    {
        int k = 2;
        bool ifExists = Up(t, 2) == "IF" && Up(t, 3) == "EXISTS";
        if (ifExists) k = 4;
        var on = t.FindIndex(k, x => x.Is("ON"));
        var nameToks = t.Skip(k).Take((on < 0 ? t.Count : on) - k).ToList();
        var name = nameToks.Last(x => x.IsName).Text;
        NonQuery($"DROP INDEX {(ifExists ? "IF EXISTS " : "")}\"{name.Replace("\"", "\"\"")}\"");
        Done(0);
    }

    void AlterTable(List<Tok> t)
    {
        int nameEnd = 2;
        while (nameEnd + 2 < t.Count && t[nameEnd + 1].IsOp(".")) nameEnd += 2;
        var table = "\"" + Translator.ObjectName(TsqlText(t.Skip(2).Take(nameEnd - 1))).Replace("\"", "\"\"") + "\"";
        string verb = Up(t, nameEnd + 1);
        int at = nameEnd + 2;
        if (verb == "ADD")
        {
            foreach (var item in Translator.Split(t, at, t.Count))
            {
                if (item.Count == 0 || item[0].Is("CONSTRAINT") || item[0].Is("PRIMARY") || item[0].Is("FOREIGN") || item[0].Is("UNIQUE") || item[0].Is("CHECK"))
                    continue; // SQLite cannot add constraints to a table
                NonQuery($"ALTER TABLE {table} ADD COLUMN {TableSql.Column(item, _tr, forAlter: true)}");
            }
        }
        else if (verb == "DROP" && Up(t, at) == "COLUMN")
        {
            foreach (var item in Translator.Split(t, at + 1, t.Count))
                NonQuery($"ALTER TABLE {table} DROP COLUMN \"{item.Last(x => x.IsName).Text.Replace("\"", "\"\"")}\"");
        }
        // ALTER COLUMN, DROP CONSTRAINT, [NO]CHECK CONSTRAINT, ENABLE/DISABLE TRIGGER: SQLite keeps any value in any column
        Done(0);
    }

    // INSERT without a column list leaves out an IDENTITY column, as SQL Server does.
    List<Tok> InsertColumns(List<Tok> t)
    {
        int k = Up(t, 1) == "INTO" ? 2 : 1;
        int nameEnd = k;
        while (nameEnd + 2 < t.Count && t[nameEnd + 1].IsOp(".")) nameEnd += 2;
        if (nameEnd + 1 >= t.Count || !(t[nameEnd + 1].Is("VALUES") || t[nameEnd + 1].Is("SELECT"))) return t;
        var table = Translator.ObjectName(TsqlText(t.Skip(k).Take(nameEnd - k + 1)));
        var sql = Scalar("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = '" + table.Replace("'", "''") + "' COLLATE NOCASE") as string;
        if (sql == null || !sql.Contains("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase)) return t;
        var cols = new List<string>();
        using (var cmd = Command("SELECT name, pk FROM pragma_table_info('" + table.Replace("'", "''") + "')"))
        using (var rd = cmd.ExecuteReader())
            while (rd.Read()) if (rd.GetInt64(1) == 0) cols.Add(rd.GetString(0));
        var r = t.Take(nameEnd + 1).ToList();
        r.Add(Tok.O("("));
        for (int i = 0; i < cols.Count; i++) { if (i > 0) r.Add(Tok.O(",")); r.Add(new Tok(TokKind.QId, cols[i])); }
        r.Add(Tok.O(")"));
        r.AddRange(t.Skip(nameEnd + 1));
        return r;
    }

    // ---- queries and results ----

    void Query(string sql)
    {
        var sets = new List<(string[] names, string[] decl, List<object[]> rows)>();
        int affected;
        using (var cmd = Command(sql))
        using (var rd = cmd.ExecuteReader())
        {
            do
            {
                if (rd.FieldCount == 0) continue;
                var decl = new string[rd.FieldCount];
                var names = new string[rd.FieldCount];
                for (int i = 0; i < rd.FieldCount; i++)
                {
                    try { decl[i] = rd.GetDataTypeName(i); } catch { decl[i] = null; }
                    names[i] = rd.GetName(i);
                }
                var rows = new List<object[]>();
                while (rd.Read())
                {
                    var v = new object[rd.FieldCount];
                    rd.GetValues(v);
                    rows.Add(v);
                }
                sets.Add((names, decl, rows));
            } while (rd.NextResult());
            affected = rd.RecordsAffected;
        }
        foreach (var (names, decl, rows) in sets)
        {
            if (decl.Any(d => d is null or "INTEGER" or "REAL" or "TEXT" or "BLOB")) ExpressionTypes(sql, decl);
            var cols = new List<Column>();
            for (int i = 0; i < names.Length; i++)
            {
                var n = names[i];
                if (!Regex.IsMatch(n, @"^[A-Za-z_#][\w#$]*$") || n.Equals("NULL", StringComparison.OrdinalIgnoreCase)) n = ""; // unnamed expression, as SQL Server leaves it
                cols.Add(new Column { Name = n, Kind = Values.KindOf(decl[i], rows, i) });
            }
            _w.ColMetadata(cols);
            foreach (var r in rows) _w.Row(cols, r);
            Done(TokenWriter.DoneCount, 0xC1, rows.Count);
        }
        if (sets.Count > 0) return;
        var first = sql.TrimStart().Split(' ', 2)[0].ToUpperInvariant();
        ushort cur = first switch { "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0 };
        if (cur != 0) Done(TokenWriter.DoneCount, cur, affected);
        else Done(0);
    }

    // SQL Server's type precedence, highest first, by family of declared type.
    static readonly string[][] Precedence =
    {
        new[] { "datetime", "datetime2", "smalldatetime", "date" }, new[] { "float" }, new[] { "real" },
        new[] { "decimal", "numeric", "money", "smallmoney" }, new[] { "bigint" }, new[] { "int", "integer" },
        new[] { "smallint" }, new[] { "tinyint" }, new[] { "bit" }, new[] { "uniqueidentifier" },
    };

    static readonly Regex NoInference = new Regex(@"^(count|tsql_len|length|tsql_datediff|tsql_datepart|tsql_charindex|instr|tsql_isnumeric|case)$", RegexOptions.IgnoreCase);

    // An expression column takes the type of the columns it is computed from (SUM of money is
    // money, ISNULL of a bit is a bit), by SQL Server's precedence; the values must still fit it.
    void ExpressionTypes(string sql, string[] decl)
    {
        var t = Lexer.Lex(sql);
        int sel = 0;
        if (t.Count == 0 || !t[0].Is("SELECT")) return;
        int start = sel + 1;
        if (start < t.Count && (t[start].Is("DISTINCT") || t[start].Is("ALL"))) start++;
        int d = 0, end = start;
        for (; end < t.Count; end++)
        {
            if (t[end].IsOp("(")) d++;
            else if (t[end].IsOp(")")) d--;
            else if (d == 0 && (t[end].Is("FROM") || t[end].Is("LIMIT") || t[end].Is("ORDER") || t[end].Is("UNION"))) break;
        }
        var items = Translator.Split(t, start, end);
        if (items.Count != decl.Length || items.Any(i => i.Count == 0 || i[^1].IsOp("*"))) return;
        var tables = new HashSet<string>(t.Where(x => x.IsName).Select(x => x.Text), StringComparer.OrdinalIgnoreCase);
        var types = new Dictionary<string, HashSet<string>>(StringComparer.OrdinalIgnoreCase);
        using (var cmd = Command("SELECT m.name, p.name, p.type FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table', 'view')"))
        using (var rd = cmd.ExecuteReader())
            while (rd.Read())
            {
                if (!tables.Contains(rd.GetString(0))) continue;
                var ty = rd.GetString(2).ToLowerInvariant();
                if (ty.Contains('(')) ty = ty.Substring(0, ty.IndexOf('('));
                if (!types.TryGetValue(rd.GetString(1), out var set)) types[rd.GetString(1)] = set = new HashSet<string>();
                set.Add(ty.Trim());
            }
        for (int i = 0; i < decl.Length; i++)
        {
            if (decl[i] is not (null or "INTEGER" or "REAL" or "TEXT" or "BLOB")) continue;
            var item = items[i];
            int asAt = item.FindLastIndex(x => x.Is("AS"));
            if (asAt > 0) item = item.Take(asAt).ToList();
            if (item.Count < 2) continue;
            if (item.Any(x => x.Kind == TokKind.Word && NoInference.IsMatch(x.Text))) continue;
            var refs = new HashSet<string>();
            for (int k = 0; k < item.Count; k++)
            {
                if (!item[k].IsName || (k + 1 < item.Count && (item[k + 1].IsOp("(") || item[k + 1].IsOp(".")))) continue;
                if (types.TryGetValue(item[k].Text, out var set)) refs.UnionWith(set);
            }
            foreach (var family in Precedence)
                if (family.Any(refs.Contains)) { decl[i] = family[0] == "int" ? "int" : family.First(refs.Contains); break; }
        }
    }
}

// CREATE TABLE and CREATE INDEX in SQLite's terms; declared types stay as SQL Server names so that
// results go back with the right TDS type.
static class TableSql
{
    static readonly HashSet<string> Texty = new(StringComparer.OrdinalIgnoreCase)
    { "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname", "uniqueidentifier", "xml" };

    public static string Create(List<Tok> t, Translator tr)
    {
        int open = t.FindIndex(x => x.IsOp("("));
        if (open < 0) throw new SqlError(102, "Incorrect syntax near CREATE TABLE.");
        var name = Translator.ObjectName(Executor.TsqlText(t.Skip(2).Take(open - 2)));
        int close = Translator.Close(t, open);
        var items = Translator.Split(t, open + 1, close);
        var identity = items.FirstOrDefault(i => i.Count > 0 && !IsConstraint(i) && i.Any(x => x.Is("IDENTITY")));
        var defs = new List<string>();
        foreach (var item in items)
        {
            if (item.Count == 0) continue;
            if (IsConstraint(item))
            {
                var c = Constraint(item, identity);
                if (c != null) defs.Add(c);
            }
            else defs.Add(Column(item, tr, false));
        }
        return $"CREATE TABLE \"{name.Replace("\"", "\"\"")}\" (\n  {string.Join(",\n  ", defs)}\n)";
    }

    static bool IsConstraint(List<Tok> i) =>
        i[0].Is("CONSTRAINT") || i[0].Is("PRIMARY") || i[0].Is("UNIQUE") || i[0].Is("FOREIGN") || i[0].Is("CHECK") || i[0].Is("INDEX");

    static string Constraint(List<Tok> item, List<Tok> identity)
    {
        var x = item.Where(k => !k.Is("CLUSTERED") && !k.Is("NONCLUSTERED")).ToList();
        // An INDEX clause inside CREATE TABLE is dropped, so no index is made here, whereas SQL
        // Server creates it.
        if (x[0].Is("INDEX")) return null;
        // WITH (...) and ON [PRIMARY] after the column list go
        int pk = x.FindIndex(k => k.Is("PRIMARY") || k.Is("UNIQUE") || k.Is("FOREIGN") || k.Is("CHECK"));
        if (pk < 0) return null;
        int open = x.FindIndex(pk, k => k.IsOp("("));
        if (open < 0) return null;
        int close = Translator.Close(x, open);
        int end = close + 1;
        if (x[pk].Is("FOREIGN"))
        {
            // keep REFERENCES t (cols) [ON DELETE ...]
            while (end < x.Count && !x[end].Is("WITH")) end++;
        }
        var body = x.Take(end).ToList();
        if (x[pk].Is("PRIMARY") && identity != null)
        {
            var cols = x.Skip(open + 1).Take(close - open - 1).Where(k => k.IsName && !k.Is("ASC") && !k.Is("DESC")).ToList();
            // When the table has an IDENTITY column, that column is already the SQLite primary
            // key. A PRIMARY KEY on it alone is left out, and one on other columns becomes only
            // UNIQUE.
            if (cols.Count == 1 && cols[0].Text.Equals(identity[0].Text, StringComparison.OrdinalIgnoreCase)) return null;
            body = new List<Tok> { Tok.W("UNIQUE") }.Concat(x.Skip(open).Take(close - open + 1)).ToList();
        }
        return Translator.Emit(body);
    }

    static string TypeName(List<Tok> item, ref int k)
    {
        var sb = new StringBuilder();
        var part = item[k].Text;
        while (k + 2 < item.Count && item[k + 1].IsOp(".")) { k += 2; part = item[k].Text; }
        if (part.Contains('.')) part = part.Substring(part.LastIndexOf('.') + 1);
        sb.Append(part.ToLowerInvariant());
        k++;
        if (k < item.Count && item[k].IsOp("("))
        {
            int c = Translator.Close(item, k);
            sb.Append('(').Append(string.Join(",", item.Skip(k + 1).Take(c - k - 1).Where(x => !x.IsOp(",")).Select(x => x.Is("max") ? "-1" : x.Text.ToLowerInvariant()))).Append(')');
            k = c + 1;
        }
        return sb.ToString();
    }

    public static string Column(List<Tok> item, Translator tr, bool forAlter)
    {
        var name = item[0].Text;
        if (item.Count < 2) throw new SqlError(173, $"The definition for column '{name}' must include a data type.");
        int k = 1;
        string type;
        if (item[k].Is("AS")) throw new SqlError(102, "Computed columns are not supported by this server.");
        type = TypeName(item, ref k);
        string baseType = type.Split('(')[0];
        bool identity = false, notNull = false, hasDefault = false, pk = false, unique = false;
        var rest = new List<string>();
        while (k < item.Count)
        {
            var x = item[k];
            if (x.Is("IDENTITY"))
            {
                identity = true;
                k++;
                // The seed and increment in IDENTITY(seed, increment) are skipped, so
                // AUTOINCREMENT numbers from 1 by 1, where SQL Server would honor them.
                if (k < item.Count && item[k].IsOp("(")) k = Translator.Close(item, k) + 1;
                continue;
            }
            if (x.Is("NOT") && k + 1 < item.Count && item[k + 1].Is("NULL")) { notNull = true; k += 2; continue; }
            if (x.Is("NOT") && k + 2 < item.Count && item[k + 1].Is("FOR")) { k += 3; continue; } // NOT FOR REPLICATION
            if (x.Is("NULL")) { k++; continue; }
            if (x.Is("CONSTRAINT")) { k += 2; continue; }
            if (x.Is("PRIMARY")) { pk = true; k += 2; continue; }
            if (x.Is("UNIQUE")) { unique = true; k++; continue; }
            if (x.Is("CLUSTERED") || x.Is("NONCLUSTERED") || x.Is("ROWGUIDCOL") || x.Is("SPARSE") || x.Is("FILESTREAM")) { k++; continue; }
            // An explicit COLLATE is discarded. Text columns get COLLATE NOCASE below instead, so
            // a column declared case-sensitive in SQL Server compares case-insensitively here.
            if (x.Is("COLLATE")) { k += 2; continue; }
            if (x.Is("DEFAULT"))
            {
                k++;
                int e = k;
                if (e < item.Count && item[e].IsOp("(")) e = Translator.Close(item, e);
                else if (e + 1 < item.Count && item[e + 1].IsOp("(")) e = Translator.Close(item, e + 1);
                else if (e < item.Count && item[e].IsOp("-")) e++;
                var expr = item.Skip(k).Take(e - k + 1).ToList();
                rest.Add("DEFAULT (" + tr.Sql(expr) + ")");
                hasDefault = true;
                k = e + 1;
                continue;
            }
            if (x.Is("REFERENCES"))
            {
                var refs = new List<Tok>();
                while (k < item.Count && !item[k].Is("NOT") && !item[k].Is("NULL") && !item[k].Is("DEFAULT")) refs.Add(item[k++]);
                rest.Add(Translator.Emit(refs));
                continue;
            }
            // Column CHECK constraints are dropped, so values SQL Server would reject are stored
            // here.
            if (x.Is("CHECK")) { k++; if (k < item.Count && item[k].IsOp("(")) k = Translator.Close(item, k) + 1; continue; }
            k++;
        }
        var sb = new StringBuilder();
        sb.Append('"').Append(name.Replace("\"", "\"\"")).Append("\" ");
        // An IDENTITY column loses its declared type, such as bigint or decimal, and always
        // becomes the integer primary key.
        if (identity) return sb.Append("integer PRIMARY KEY AUTOINCREMENT").ToString();
        sb.Append(type);
        if (Texty.Contains(baseType) || baseType.Contains("guid")) sb.Append(" COLLATE NOCASE");
        if (notNull && !(forAlter && !hasDefault)) sb.Append(" NOT NULL");
        if (pk && !forAlter) sb.Append(" PRIMARY KEY");
        if (unique && !forAlter) sb.Append(" UNIQUE");
        foreach (var r in rest) sb.Append(' ').Append(r);
        return sb.ToString();
    }

    public static string CreateIndex(List<Tok> t)
    {
        bool unique = t.Any(x => x.Is("UNIQUE"));
        int idx = t.FindIndex(x => x.Is("INDEX"));
        var name = t[idx + 1].Text;
        int on = t.FindIndex(idx, x => x.Is("ON"));
        int open = t.FindIndex(on, x => x.IsOp("("));
        int close = Translator.Close(t, open);
        var table = Translator.ObjectName(Executor.TsqlText(t.Skip(on + 1).Take(open - on - 1)));
        var cols = Translator.Emit(t.Skip(open).Take(close - open + 1));
        var where = "";
        int w = t.FindIndex(close, x => x.Is("WHERE"));
        if (w > 0)
        {
            int end = t.FindIndex(w, x => x.Is("WITH") || x.Is("ON"));
            where = " " + Translator.Emit(t.Skip(w).Take((end < 0 ? t.Count : end) - w));
        }
        return $"CREATE {(unique ? "UNIQUE " : "")}INDEX \"{name.Replace("\"", "\"\"")}\" ON \"{table.Replace("\"", "\"\"")}\" {cols}{where}";
    }
}
