// Stand-in for Microsoft SQL Server: runs the statements of a batch or RPC on one SQLite
// database per catalog, keeps the declared SQL Server column types in the side table __columns,
// and runs the T-SQL triggers kept in __triggers.
using System.Data;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn;

public sealed class TriggerContext
{
    public string Table, Inserted, Deleted;
    public HashSet<string> Columns;   // null: every column counts as updated (INSERT)
    public bool Updated(string col) => Columns == null || Columns.Contains(col);
}

public sealed partial class Engine : IDisposable
{
    // SQLite lets one connection write at a time, while SQL Server lets another connection write
    // the rows an open transaction has not locked: while a connection's transaction is open, the
    // other connections to its database run their requests on its SQLite connection.
    static readonly Dictionary<string, Engine> InTranByFile = new();
    readonly SqliteConnection _own;
    SqliteConnection _db;
    readonly string _file;
    readonly string _dataDir;
    public string Catalog { get; }
    Dictionary<string, Var> _vars = new(StringComparer.OrdinalIgnoreCase);
    readonly Dictionary<int, (string sql, string decl)> _prepared = new();
    int _nextHandle = 1;
    static long _tranCounter;
    readonly Dictionary<string, Dictionary<string, SqlType>> _schema = new(StringComparer.OrdinalIgnoreCase);
    public TriggerContext Trigger;
    long _schemaVersion = -1;
    int _triggerDepth, _temps;
    bool _noCount;
    TdsWriter _out;
    bool _inProc;
    public long LastRowCount;
    public long TranId { get; private set; }
    public bool InTran => TranId != 0;

    public Engine(string dataDir, string catalog)
    {
        _dataDir = dataDir;
        Catalog = catalog;
        _file = Path.Combine(dataDir, string.Concat(catalog.Split(Path.GetInvalidFileNameChars())) + ".db");
        _db = _own = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = _file, Pooling = false }.ToString());
        _db.Open();
        // double-quoted text is an identifier only, as with QUOTED_IDENTIFIER ON
        SQLitePCL.raw.sqlite3_db_config(_db.Handle, 1013, 0, out int _);
        SQLitePCL.raw.sqlite3_db_config(_db.Handle, 1014, 0, out int _);
        Functions.Register(_db);
        Run("PRAGMA journal_mode=WAL; PRAGMA synchronous=NORMAL; PRAGMA busy_timeout=10000; PRAGMA legacy_alter_table=ON; PRAGMA recursive_triggers=OFF;");
        Run("CREATE TABLE IF NOT EXISTS __columns (tbl TEXT COLLATE NOCASE, ord INTEGER, name TEXT COLLATE NOCASE, type TEXT, \"notnull\" INTEGER, dflt TEXT, ident INTEGER, pk INTEGER, PRIMARY KEY (tbl, name));" +
            "CREATE TABLE IF NOT EXISTS __triggers (name TEXT PRIMARY KEY COLLATE NOCASE, tbl TEXT COLLATE NOCASE, events TEXT, body TEXT);");
        Run("CREATE TEMP VIEW sysobjects AS SELECT tsql_objid(name) AS id, name COLLATE NOCASE AS name, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype, " +
            "CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS type, tsql_objid(tbl_name) AS parent_obj FROM main.sqlite_master " +
            "WHERE name NOT LIKE 'sqlite%' AND name NOT LIKE '\\_\\_%' ESCAPE '\\' AND type IN ('table', 'view') " +
            "UNION ALL SELECT tsql_objid(name), name COLLATE NOCASE, 'TR', 'TR', tsql_objid(tbl) FROM main.__triggers;" +
            "CREATE TEMP VIEW sys_objects AS SELECT id AS object_id, name, type, CASE type WHEN 'U' THEN 'USER_TABLE' WHEN 'V' THEN 'VIEW' ELSE 'SQL_TRIGGER' END AS type_desc, " +
            "parent_obj AS parent_object_id, 1 AS schema_id FROM sysobjects;" +
            "CREATE TEMP VIEW sys_tables AS SELECT object_id, name, 1 AS schema_id FROM sys_objects WHERE type = 'U';" +
            "CREATE TEMP VIEW sys_views AS SELECT object_id, name, 1 AS schema_id FROM sys_objects WHERE type = 'V';" +
            "CREATE TEMP VIEW sys_triggers AS SELECT object_id, name, parent_object_id AS parent_id FROM sys_objects WHERE type = 'TR';" +
            "CREATE TEMP VIEW sys_columns AS SELECT tsql_objid(m.name) AS object_id, p.name COLLATE NOCASE AS name, p.cid + 1 AS column_id, CASE p.\"notnull\" WHEN 1 THEN 0 ELSE 1 END AS is_nullable " +
            "FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table', 'view') AND m.name NOT LIKE '\\_\\_%' ESCAPE '\\';" +
            "CREATE TEMP VIEW syscolumns AS SELECT object_id AS id, name, column_id AS colid FROM sys_columns;" +
            "CREATE TEMP VIEW sys_indexes AS SELECT tsql_objid(tbl_name) AS object_id, name COLLATE NOCASE AS name, 2 AS type FROM main.sqlite_master WHERE type = 'index' AND sql IS NOT NULL;");
    }

    public void Dispose()
    {
        lock (_own)
        {
            try { if (InTran) Rollback(); } catch { }
            _own.Dispose();
        }
    }

    public void Reset(bool keepTran)
    {
        if (InTran && !keepTran) { try { Rollback(); } catch { } TranId = 0; }
        _prepared.Clear();
    }

    // Runs a request on this connection's SQLite connection, or on that of the open transaction
    // on the same database.
    public void Locked(Action request)
    {
        while (true)
        {
            SqliteConnection db;
            lock (InTranByFile) db = InTranByFile.TryGetValue(_file, out var owner) ? owner._own : _own;
            lock (db)
            {
                lock (InTranByFile)
                    if (db != _own && !(InTranByFile.TryGetValue(_file, out var owner) && owner._own == db)) continue;   // that transaction ended
                _db = db;
                try { request(); }
                finally { _db = _own; }
                return;
            }
        }
    }

    void Run(string sql, SqliteConnection db = null)
    {
        using var cmd = (db ?? _db).CreateCommand();
        cmd.CommandText = sql;
        cmd.ExecuteNonQuery();
    }

    // ---------- transactions ----------

    // SQL Server lets a second connection open a transaction beside another one, and only the rows
    // that one has locked make it wait; SQLite's second BEGIN IMMEDIATE waits for the first to
    // end, which never comes when one client thread holds both. A transaction begun while another
    // is open on the same database is a savepoint in that one, as its requests already run there.
    Engine _joined;
    long _joinedTranId;

    public void BeginTran()
    {
        // SQL Server accepts a nested BEGIN TRANSACTION, raising @@TRANCOUNT and committing only
        // at the outermost COMMIT. This stub fails a second BEGIN on the same connection with
        // error 3902.
        if (InTran) throw new SqlError("The stand-in does not nest transactions.", 3902);
        while (true)
        {
            Engine owner;
            lock (InTranByFile) InTranByFile.TryGetValue(_file, out owner);
            if (owner == null) break;
            lock (owner._own)
            {
                if (!owner.InTran) continue;   // that transaction ended
                TranId = Interlocked.Increment(ref _tranCounter);
                // A joined transaction's work is released into the owner's transaction, so a later
                // rollback of the owner undoes it even after this connection committed. In SQL
                // Server, each connection's transaction commits or rolls back on its own.
                Run($"SAVEPOINT __tran{TranId}", owner._own);
                _joined = owner;
                _joinedTranId = owner.TranId;
                return;
            }
        }
        lock (_own)
        {
            Run("BEGIN IMMEDIATE");
            TranId = Interlocked.Increment(ref _tranCounter);
            lock (InTranByFile) InTranByFile[_file] = this;
        }
    }

    void EndTran(string sql)
    {
        if (_joined != null)
        {
            // Once the transaction it joined has ended, that one's COMMIT or ROLLBACK took it along.
            lock (_joined._own)
                if (_joined.TranId == _joinedTranId)
                    Run((sql == "COMMIT" ? "" : $"ROLLBACK TO __tran{TranId}; ") + $"RELEASE __tran{TranId}", _joined._own);
            _joined = null;
            TranId = 0;
            return;
        }
        lock (_own)
        {
            Run(sql);
            TranId = 0;
            lock (InTranByFile) InTranByFile.Remove(_file);
        }
    }

    public bool Commit()
    {
        if (!InTran) throw new SqlError("The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.", 3902);
        EndTran("COMMIT");
        return true;
    }

    public bool Rollback()
    {
        if (!InTran) throw new SqlError("The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.", 3903);
        EndTran("ROLLBACK");
        return true;
    }

    // ---------- schema ----------

    public Dictionary<string, SqlType> Columns(string table)
    {
        if (_schema.TryGetValue(table, out var cols)) return cols;
        cols = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
        using (var cmd = _db.CreateCommand())
        {
            cmd.CommandText = "SELECT name, type FROM __columns WHERE tbl = $t ORDER BY ord";
            cmd.Parameters.AddWithValue("$t", table);
            using var r = cmd.ExecuteReader();
            while (r.Read()) cols[r.GetString(0)] = SqlType.Parse(r.GetString(1));
        }
        if (cols.Count == 0)
        {
            // views and tables made outside __columns: take the declared types
            using var cmd = _db.CreateCommand();
            cmd.CommandText = "SELECT name, type FROM pragma_table_info($t)";
            cmd.Parameters.AddWithValue("$t", table);
            using var r = cmd.ExecuteReader();
            while (r.Read()) cols[r.GetString(0)] = SqlType.Parse(r.GetString(1));
        }
        return _schema[table] = cols;
    }

    HashSet<string> Identity(string table)
    {
        var set = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        using var cmd = _db.CreateCommand();
        // table variables are not in __columns: their identity is the INTEGER PRIMARY KEY column
        cmd.CommandText = "SELECT name FROM __columns WHERE tbl = $t AND ident = 1 UNION SELECT name FROM pragma_table_info($t) WHERE pk > 0 AND type = 'INTEGER'";
        cmd.Parameters.AddWithValue("$t", table);
        using var r = cmd.ExecuteReader();
        while (r.Read()) set.Add(r.GetString(0));
        return set;
    }

    public SqlType VarType(string name) => _vars.TryGetValue(name.TrimStart('@'), out var v) ? v.Type : null;

    // ---------- entry points ----------

    public void Execute(string sql, Dictionary<string, Var> vars, TdsWriter output, bool inProc)
    {
        _vars = vars;
        _out = output;
        _inProc = inProc;
        // NOCOUNT goes back to off at the start of every request. In SQL Server, a SET NOCOUNT ON
        // run in a batch stays in effect for the rest of the session.
        _noCount = false;
        // another connection may have changed the schema since the last request
        using (var sv = _db.CreateCommand())
        {
            sv.CommandText = "PRAGMA schema_version";
            long v = (long)sv.ExecuteScalar();
            if (v != _schemaVersion) { _schema.Clear(); _schemaVersion = v; }
        }
        var parser = new TSql170Parser(true);
        var script = (TSqlScript)parser.Parse(new StringReader(sql), out var errors);
        if (errors.Count > 0) throw new SqlError($"Incorrect syntax near line {errors[0].Line}: {errors[0].Message}", 102, 15);
        try
        {
            // Variables and table variables in _vars stay visible across all GO-separated batches
            // of one request, and table variables are dropped only after the last batch. In SQL
            // Server, a variable's scope ends with its batch.
            foreach (var batch in script.Batches)
                foreach (var st in batch.Statements)
                    if (!Exec(st)) return;
        }
        finally
        {
            foreach (var v in _vars.Values.Where(v => v.Type?.Name == "table").ToList())
                Run("DROP TABLE IF EXISTS temp." + Translator.Q(Translator.TableVar(v.Name)));
        }
    }

    public int Rpc(int procId, string proc, List<Var> args, List<Var> outputs, TdsWriter output)
    {
        string name = procId switch { 10 => "sp_executesql", 11 => "sp_prepare", 12 => "sp_execute", 13 => "sp_prepexec", 15 => "sp_unprepare", _ => proc };
        name = name.Split('.').Last().Trim('[', ']').ToLowerInvariant();
        switch (name)
        {
            case "sp_executesql":
                RunWithParams((string)args[0].Value, args.Count > 1 ? args[1].Value as string : null, args.Skip(2).ToList(), outputs, output);
                return 0;
            case "sp_prepexec":
            case "sp_prepare":
            {
                int h = _nextHandle++;
                string decl = args[1].Value as string, sql = (string)args[2].Value;
                _prepared[h] = (sql, decl);
                outputs.Add(new Var { Name = args[0].Name == "" ? "@handle" : args[0].Name, Type = SqlType.Int, Value = h });
                if (name == "sp_prepexec") RunWithParams(sql, decl, args.Skip(3).ToList(), outputs, output);
                return 0;
            }
            case "sp_execute":
            {
                int h = System.Convert.ToInt32(args[0].Value);
                if (!_prepared.TryGetValue(h, out var p)) throw new SqlError($"Could not find prepared statement with handle {h}.", 8179);
                RunWithParams(p.sql, p.decl, args.Skip(1).ToList(), outputs, output);
                return 0;
            }
            case "sp_unprepare":
                _prepared.Remove(System.Convert.ToInt32(args[0].Value));
                return 0;
            case "backupbrirobex":
                Backup(args.Count > 0 ? System.Convert.ToString(args[0].Value) : null);
                return 0;
        }
        throw new SqlError($"Could not find stored procedure '{proc}'.", 2812);
    }

    // The stored procedure that writes a backup copy of the database to the given file.
    void Backup(string path)
    {
        if (string.IsNullOrWhiteSpace(path)) throw new SqlError("BackupBrirobex needs a file name.", 201);
        path = path.Replace('\\', Path.DirectorySeparatorChar);
        if (!Path.IsPathRooted(path)) path = Path.Combine(_dataDir, path);
        Directory.CreateDirectory(Path.GetDirectoryName(path)!);
        if (File.Exists(path)) File.Delete(path);
        using var cmd = _db.CreateCommand();
        cmd.CommandText = "VACUUM INTO $p";
        cmd.Parameters.AddWithValue("$p", path);
        cmd.ExecuteNonQuery();
    }

    // Runs SQL with parameters declared as "@a int, @b varchar(10) output"; output values go back.
    void RunWithParams(string sql, string decl, List<Var> args, List<Var> outputs, TdsWriter output)
    {
        var vars = new Dictionary<string, Var>(StringComparer.OrdinalIgnoreCase);
        var declared = ParseDecl(decl);
        for (int i = 0; i < args.Count; i++)
        {
            var a = args[i];
            string n = a.Name != "" ? a.Name.TrimStart('@') : i < declared.Count ? declared[i].name : "p" + i;
            var d = declared.FirstOrDefault(x => x.name.Equals(n, StringComparison.OrdinalIgnoreCase));
            vars[n] = new Var { Name = n, Type = d.type ?? a.Type, Value = a.Value, Output = a.Output };
        }
        foreach (var d in declared) vars.TryAdd(d.name, new Var { Name = d.name, Type = d.type, Value = DBNull.Value });
        Execute(sql, vars, output, true);
        foreach (var a in args.Where(a => a.Output))
            outputs.Add(new Var { Name = a.Name, Type = a.Type, Value = vars[a.Name.TrimStart('@')].Value });
    }

    static List<(string name, SqlType type)> ParseDecl(string decl)
    {
        var list = new List<(string, SqlType)>();
        if (string.IsNullOrWhiteSpace(decl)) return list;
        var parts = new List<string>();
        int depth = 0, start = 0;
        for (int i = 0; i < decl.Length; i++)
        {
            if (decl[i] == '(') depth++;
            else if (decl[i] == ')') depth--;
            else if (decl[i] == ',' && depth == 0) { parts.Add(decl[start..i]); start = i + 1; }
        }
        parts.Add(decl[start..]);
        foreach (var p in parts)
        {
            var t = p.Trim();
            int sp = t.IndexOfAny(new[] { ' ', '\t' });
            if (sp < 0) continue;
            string name = t[..sp].TrimStart('@');
            string type = t[sp..].Trim();
            foreach (var suffix in new[] { " output", " out", " readonly" })
                if (type.EndsWith(suffix, StringComparison.OrdinalIgnoreCase)) type = type[..^suffix.Length].Trim();
            list.Add((name, SqlType.Parse(type)));
        }
        return list;
    }

    // ---------- statements ----------

    void Done(byte curCmd, long? count)
    {
        if (_triggerDepth > 0) return;
        _out.Done((byte)(_inProc ? 0xFF : 0xFD), (ushort)(0x01 | (count.HasValue && !_noCount ? 0x10 : 0)), curCmd, count ?? 0);
    }

    SqliteCommand Command(string sql, Translator tr)
    {
        var cmd = _db.CreateCommand();
        cmd.CommandText = sql;
        foreach (var name in tr.UsedVars)
        {
            if (!_vars.TryGetValue(name.TrimStart('@'), out var v))
                throw new SqlError($"Must declare the scalar variable \"{name}\".", 137, 15);
            cmd.Parameters.AddWithValue(Translator.VarName(name), Tds.ToStore(v.Value));
        }
        return cmd;
    }

    long NonQuery(string sql, Translator tr)
    {
        using var cmd = Command(sql, tr);
        try { return cmd.ExecuteNonQuery(); }
        catch (SqliteException ex) { throw Map(ex); }
    }

    static SqlError Map(SqliteException ex)
    {
        string m = System.Text.RegularExpressions.Regex.Replace(ex.Message, @"^SQLite Error \d+: '(.*)'\.$", "$1", System.Text.RegularExpressions.RegexOptions.Singleline);
        if (m.Contains("UNIQUE constraint failed")) return new SqlError("Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key. " + m, 2627, 14);
        if (m.Contains("NOT NULL constraint failed")) return new SqlError("Cannot insert the value NULL into column. " + m, 515);
        var name = System.Text.RegularExpressions.Regex.Match(m, @"no such (table|column): ""?([^""' ]+)");
        if (name.Success && name.Groups[1].Value == "table") return new SqlError($"Invalid object name '{name.Groups[2].Value.Replace("temp.tv_", "@")}'.", 208);
        if (name.Success) return new SqlError($"Invalid column name '{name.Groups[2].Value}'.", 207);
        if (m.Contains("no such view")) return new SqlError("Cannot drop the view because it does not exist or you do not have permission. " + m, 3701, 11);
        if (m.Contains("already exists")) return new SqlError("There is already an object with that name in the database. " + m, 2714);
        if (m.Contains("duplicate column")) return new SqlError("Column names in each table must be unique. " + m, 2705);
        return new SqlError(m, m.StartsWith("Divide by zero") ? 8134 : m.StartsWith("Conversion failed") ? 245 : 50000);
    }

    object Scalar(string sql, Translator tr)
    {
        using var cmd = Command(sql, tr);
        try { return cmd.ExecuteScalar(); }
        catch (SqliteException ex) { throw Map(ex); }
    }

    // Returns false when the batch stops (RETURN).
    bool Exec(TSqlStatement st)
    {
        var tr = new Translator(this);
        switch (st)
        {
            case SelectStatement s when s.QueryExpression is QuerySpecification qs0 && qs0.SelectElements.All(e => e is SelectSetVariable):
            {
                string sql = tr.Select(s);
                using var cmd = Command(sql, tr);
                using var r = Reader(cmd);
                var targets = qs0.SelectElements.Cast<SelectSetVariable>().ToList();
                long n = 0;
                while (r.Read())
                {
                    n++;
                    for (int i = 0; i < targets.Count; i++) Assign(targets[i].Variable.Name, r.GetValue(i), targets[i].AssignmentKind);
                }
                LastRowCount = n;
                Done(0xC1, n);
                return true;
            }
            case SelectStatement s:
            {
                if (s.Into != null) throw new SqlError("SELECT INTO is not supported by the SQL Server stand-in.", 102, 15);
                string sql = tr.Select(s);
                SendResult(sql, tr, tr.Elements);
                return true;
            }
            case InsertStatement ins: Dml(tr, ins.InsertSpecification.Target, () => Insert(tr, ins), 0xC3, null); return true;
            case UpdateStatement up:
                Dml(tr, up.UpdateSpecification.Target, () => Update(tr, up.UpdateSpecification, up.WithCtesAndXmlNamespaces), 0xC5,
                    new HashSet<string>(up.UpdateSpecification.SetClauses.OfType<AssignmentSetClause>().Where(a => a.Column != null)
                        .Select(a => a.Column.MultiPartIdentifier.Identifiers[^1].Value), StringComparer.OrdinalIgnoreCase));
                return true;
            case DeleteStatement del: Dml(tr, del.DeleteSpecification.Target, () => Delete(tr, del.DeleteSpecification, del.WithCtesAndXmlNamespaces), 0xC4, null); return true;
            case DeclareVariableStatement dv:
                foreach (var d in dv.Declarations)
                {
                    var type = Translator.DataType(d.DataType, false);
                    _vars[d.VariableName.Value.TrimStart('@')] = new Var { Name = d.VariableName.Value, Type = type, Value = DBNull.Value };
                    if (d.Value != null) Assign(d.VariableName.Value, Scalar("SELECT " + tr.Expr(d.Value), tr), AssignmentKind.Equals);
                }
                return true;
            case DeclareTableVariableStatement dt:
            {
                string name = dt.Body.VariableName.Value;
                _vars[name.TrimStart('@')] = new Var { Name = name, Type = SqlType.Of("table"), Value = DBNull.Value };
                string tv = Translator.TableVar(name);
                Run("DROP TABLE IF EXISTS temp." + Translator.Q(tv));
                CreateTable(tv, dt.Body.Definition, true);
                return true;
            }
            case SetVariableStatement sv:
                Assign(sv.Variable.Name, Scalar("SELECT " + tr.Expr(sv.Expression), tr), sv.AssignmentKind);
                return true;
            case IfStatement ifs:
            {
                var v = Scalar("SELECT CASE WHEN " + tr.Bool(ifs.Predicate) + " THEN 1 ELSE 0 END", tr);
                var branch = System.Convert.ToInt64(v) == 1 ? ifs.ThenStatement : ifs.ElseStatement;
                return branch == null || Exec(branch);
            }
            case BeginEndBlockStatement be:
                foreach (var s in be.StatementList.Statements) if (!Exec(s)) return false;
                return true;
            case PredicateSetStatement ps:
                // Of the ON/OFF options, only NOCOUNT is kept. SQL Server applies the others too,
                // such as XACT_ABORT or ANSI_NULLS, which have no effect in this stub.
                if ((ps.Options & SetOptions.NoCount) != 0) _noCount = ps.IsOn;
                return true;
            // SET commands such as DATEFORMAT or LANGUAGE are accepted and ignored here, while SQL
            // Server applies them to the session.
            case SetCommandStatement: return true;
            // SQL Server rejects an explicit value for an identity column while IDENTITY_INSERT is
            // OFF. In this stub, explicit values go in whether the option is on or off.
            case SetIdentityInsertStatement: return true;   // SQLite takes explicit values of an identity column anyway
            case ReturnStatement: return false;
        }
        ExecDdl(st, tr);
        Done(0, null);
        return true;
    }

    void Assign(string name, object value, AssignmentKind kind)
    {
        string key = name.TrimStart('@');
        if (!_vars.TryGetValue(key, out var v)) throw new SqlError($"Must declare the scalar variable \"{name}\".", 137, 15);
        value = value ?? DBNull.Value;
        if (kind == AssignmentKind.AddEquals) value = Functions.Add(Tds.ToStore(v.Value), value);
        v.Value = v.Type != null && v.Type.Name != "table" ? v.Type.FromStore(value) : value;
    }

    SqliteDataReader Reader(SqliteCommand cmd)
    {
        try { return cmd.ExecuteReader(); }
        catch (SqliteException ex) { throw Map(ex); }
    }

    void SendResult(string sql, Translator tr, List<(string name, SqlType type)> hints)
    {
        using var cmd = Command(sql, tr);
        using var r = Reader(cmd);
        int n = r.FieldCount;
        var rows = new List<object[]>();
        try
        {
            while (r.Read())
            {
                var row = new object[n];
                r.GetValues(row);
                rows.Add(row);
            }
        }
        catch (SqliteException ex) { throw Map(ex); }
        // Microsoft.Data.Sqlite reads each column's base table; a column of a recursive common table
        // expression names the expression, which is no table: then the select list gives the types.
        DataTable schema;
        try { schema = r.GetSchemaTable(); } catch (SqliteException) { schema = null; }
        var cols = new List<(string, SqlType)>();
        for (int i = 0; i < n; i++)
        {
            var srow = schema?.Rows[i];
            string baseTable = srow?["BaseTableName"] as string, baseCol = srow?["BaseColumnName"] as string;
            SqlType type = null;
            string name = r.GetName(i);
            var hint = hints != null && hints.Count == n ? hints[i] : default;
            if (!string.IsNullOrEmpty(baseTable) && !string.IsNullOrEmpty(baseCol))
            {
                Columns(baseTable).TryGetValue(baseCol, out type);
                if (hints == null && name.Equals(baseCol, StringComparison.OrdinalIgnoreCase)) name = baseCol;
            }
            string decl = r.GetDataTypeName(i);
            type ??= hint.type ?? (decl is "INTEGER" or "REAL" or "TEXT" or "BLOB" ? null : SqlType.Parse(decl)) ?? FromValues(rows, i);
            if (hint.name != null) name = hint.name;   // the spelling of the select list
            cols.Add((name, type));
        }
        _out.ColMetadata(cols);
        foreach (var row in rows)
        {
            var values = new object[n];
            for (int i = 0; i < n; i++) values[i] = cols[i].Item2.FromStore(row[i]);
            _out.Row(cols, values);
        }
        LastRowCount = rows.Count;
        Done(0xC1, rows.Count);
    }

    static SqlType FromValues(List<object[]> rows, int i)
    {
        bool anyReal = false, anyText = false, anyBlob = false, big = false, any = false;
        int len = 1;
        foreach (var row in rows)
            switch (row[i])
            {
                case long l: any = true; if (l > int.MaxValue || l < int.MinValue) big = true; break;
                case double: any = true; anyReal = true; break;
                case string s: anyText = true; len = Math.Max(len, s.Length); break;
                case byte[]: anyBlob = true; break;
            }
        if (anyBlob) return SqlType.Of("varbinary", -1);
        if (anyText) return SqlType.NVarChar(len > 4000 ? -1 : 4000);
        if (anyReal) return SqlType.Float;
        if (any) return big ? SqlType.BigInt : SqlType.Int;
        return SqlType.Int;
    }

    // ---------- DML ----------

    void Dml(Translator tr, TableReference target, Func<long> run, byte curCmd, HashSet<string> setColumns)
    {
        string table = target is NamedTableReference n ? tr.TableKey(n.SchemaObject) : null;
        // Past 32 nested trigger levels, this stub skips the triggers without an error. SQL Server
        // stops at nesting level 32 and raises error 217.
        var triggers = table != null && _triggerDepth < 32 ? TriggersFor(table, curCmd) : new List<string>();
        if (triggers.Count > 0) Capture(table, true);
        long count = run();
        LastRowCount = count;
        if (triggers.Count > 0) FireTriggers(table, triggers, curCmd == 0xC3 ? null : setColumns);
        Done(curCmd, count);
    }

    long Insert(Translator tr, InsertStatement ins)
    {
        var spec = ins.InsertSpecification;
        string target = spec.Target switch
        {
            NamedTableReference n => tr.TableName(n.SchemaObject),
            VariableTableReference v => "temp." + Translator.Q(Translator.TableVar(v.Variable.Name)),
            _ => throw new SqlError("unsupported INSERT target", 102, 15),
        };
        string key = spec.Target is NamedTableReference nn ? tr.TableKey(nn.SchemaObject) : Translator.TableVar(((VariableTableReference)spec.Target).Variable.Name);
        var colTypes = Columns(key);
        var cols = spec.Columns.Select(c => c.MultiPartIdentifier.Identifiers[^1].Value).ToList();
        // without a column list the identity column is left out, as SQL Server does
        if (cols.Count == 0 && spec.InsertSource is not ValuesInsertSource { IsDefaultValues: true })
            cols = colTypes.Keys.Where(c => !Identity(key).Contains(c)).ToList();
        string sql = (ins.WithCtesAndXmlNamespaces != null ? tr.Ctes(ins.WithCtesAndXmlNamespaces) : "") + "INSERT INTO " + target
            + (cols.Count > 0 ? " (" + string.Join(", ", cols.Select(Translator.Q)) + ")" : "") + " ";
        switch (spec.InsertSource)
        {
            case ValuesInsertSource v when v.IsDefaultValues: sql += "DEFAULT VALUES"; break;
            case ValuesInsertSource v:
                sql += "VALUES " + string.Join(", ", v.RowValues.Select(rv => "(" + string.Join(", ", rv.ColumnValues.Select((e, i) =>
                    Coerce(tr, e, i < cols.Count && colTypes.TryGetValue(cols[i], out var t) ? t : null))) + ")"));
                break;
            case SelectInsertSource s: sql += tr.Query(s.Select); break;
            default: throw new SqlError("unsupported INSERT source", 102, 15);
        }
        return NonQuery(sql, tr);
    }

    // A value stored into a date column is converted as SQL Server would, so dates stay comparable;
    // a smalldatetime keeps the nearest minute.
    static string Coerce(Translator tr, ScalarExpression e, SqlType target)
    {
        if (target != null && target.IsDate && e is StringLiteral s)
            return Tds.TryDate(s.Value, out var d) ? Translator.Lit(Tds.DateText(target.Name == "smalldatetime" ? d.Date.AddMinutes(Math.Round(d.TimeOfDay.TotalMinutes, MidpointRounding.AwayFromZero)) : d)) : throw new SqlError($"Conversion failed when converting date and/or time from character string '{s.Value}'.", 241);
        if (target != null && target.IsDate && e is not NullLiteral && (tr.TypeOf(e)?.IsDate != true || target.Name == "smalldatetime"))
            return $"tsql_convert({Translator.Lit(target.ToString())}, {tr.Expr(e)}, NULL, '')";
        return tr.Expr(e);
    }

    long Update(Translator tr, UpdateSpecification u, WithCtesAndXmlNamespaces ctes)
    {
        var target = (NamedTableReference)u.Target;
        string cte = ctes != null ? tr.Ctes(ctes) : "";
        string targetName = target.SchemaObject.BaseIdentifier.Value;
        // The target may be an alias or a table in FROM: then the rows are found through FROM.
        TableReference inFrom = u.FromClause == null ? null : FindInFrom(u.FromClause.TableReferences, targetName);
        string table = tr.TableName(inFrom is NamedTableReference nt ? nt.SchemaObject : target.SchemaObject);
        var colTypes = Columns(inFrom is NamedTableReference nt2 ? tr.TableKey(nt2.SchemaObject) : tr.TableKey(target.SchemaObject));
        var sets = u.SetClauses.Select(c => c as AssignmentSetClause ?? throw new SqlError("unsupported SET", 102, 15)).ToList();
        if (u.FromClause == null || inFrom == null)
        {
            string from = u.FromClause != null ? " FROM " + string.Join(", ", u.FromClause.TableReferences.Select(tr.Table)) : "";
            var assigns = sets.Select(a => SetText(tr, a, colTypes)).ToList();
            string where = u.WhereClause != null ? " WHERE " + tr.Bool(u.WhereClause.SearchCondition) : "";
            if (u.FromClause != null)
            {
                // columns in SET and WHERE are resolved against FROM
                return UpdateFrom(tr, cte, table, u, sets, colTypes, targetName, null);
            }
            return NonQuery(cte + "UPDATE " + tr.TableName(target.SchemaObject) + " SET " + string.Join(", ", assigns) + from + where, tr);
        }
        string alias = inFrom is NamedTableReference na ? na.Alias?.Value ?? na.SchemaObject.BaseIdentifier.Value : targetName;
        return UpdateFrom(tr, cte, table, u, sets, colTypes, targetName, alias);
    }

    // UPDATE t SET c = e FROM <from> WHERE w, as one pass over the rows that FROM finds.
    long UpdateFrom(Translator tr, string cte, string table, UpdateSpecification u, List<AssignmentSetClause> sets, Dictionary<string, SqlType> colTypes, string targetName, string alias)
    {
        var fromRefs = u.FromClause.TableReferences.Select(tr.Table).ToList();
        if (alias == null) { fromRefs.Insert(0, table); alias = targetName; }
        string values = string.Join(", ", sets.Select((a, i) => Coerce(tr, a.NewValue, colTypes.GetValueOrDefault(a.Column.MultiPartIdentifier.Identifiers[^1].Value)) + " AS v" + i));
        string inner = $"SELECT {Translator.Q(alias)}.rowid AS __rid, {values} FROM {string.Join(", ", fromRefs)}"
            + (u.WhereClause != null ? " WHERE " + tr.Bool(u.WhereClause.SearchCondition) : "");
        string assigns = string.Join(", ", sets.Select((a, i) => Translator.Q(a.Column.MultiPartIdentifier.Identifiers[^1].Value) + " = __u.v" + i));
        return NonQuery($"{cte}UPDATE {table} SET {assigns} FROM ({inner}) AS __u WHERE {table}.rowid = __u.__rid", tr);
    }

    static TableReference FindInFrom(IEnumerable<TableReference> refs, string name)
    {
        foreach (var r in refs)
            switch (r)
            {
                case NamedTableReference n when (n.Alias?.Value ?? n.SchemaObject.BaseIdentifier.Value).Equals(name, StringComparison.OrdinalIgnoreCase): return n;
                case JoinTableReference j:
                    var f = FindInFrom(new[] { j.FirstTableReference, j.SecondTableReference }, name);
                    if (f != null) return f;
                    break;
                case JoinParenthesisTableReference p:
                    var g = FindInFrom(new[] { p.Join }, name);
                    if (g != null) return g;
                    break;
            }
        return null;
    }

    static string SetText(Translator tr, AssignmentSetClause a, Dictionary<string, SqlType> colTypes)
    {
        if (a.Column == null) throw new SqlError("SET @variable in UPDATE is not supported by the SQL Server stand-in.", 102, 15);
        string col = a.Column.MultiPartIdentifier.Identifiers[^1].Value;
        string value = Coerce(tr, a.NewValue, colTypes.GetValueOrDefault(col));
        return a.AssignmentKind switch
        {
            AssignmentKind.AddEquals => $"{Translator.Q(col)} = tsql_add({Translator.Q(col)}, {value})",
            AssignmentKind.SubtractEquals => $"{Translator.Q(col)} = {Translator.Q(col)} - {value}",
            _ => $"{Translator.Q(col)} = {value}",
        };
    }

    long Delete(Translator tr, DeleteSpecification d, WithCtesAndXmlNamespaces ctes)
    {
        string cte = ctes != null ? tr.Ctes(ctes) : "";
        string targetName = d.Target switch
        {
            NamedTableReference n => n.SchemaObject.BaseIdentifier.Value,
            VariableTableReference v => v.Variable.Name,
            _ => throw new SqlError("unsupported DELETE target", 102, 15),
        };
        string table = d.Target is NamedTableReference nn ? tr.TableName(nn.SchemaObject) : "temp." + Translator.Q(Translator.TableVar(targetName));
        if (d.FromClause == null)
            return NonQuery(cte + "DELETE FROM " + table + (d.WhereClause != null ? " WHERE " + tr.Bool(d.WhereClause.SearchCondition) : ""), tr);
        var inFrom = FindInFrom(d.FromClause.TableReferences, targetName) as NamedTableReference;
        if (inFrom != null) table = tr.TableName(inFrom.SchemaObject);
        string alias = inFrom != null ? inFrom.Alias?.Value ?? inFrom.SchemaObject.BaseIdentifier.Value : targetName;
        var refs = d.FromClause.TableReferences.Select(tr.Table).ToList();
        if (inFrom == null) refs.Insert(0, table);
        string inner = $"SELECT {Translator.Q(alias)}.rowid FROM {string.Join(", ", refs)}" + (d.WhereClause != null ? " WHERE " + tr.Bool(d.WhereClause.SearchCondition) : "");
        return NonQuery($"{cte}DELETE FROM {table} WHERE rowid IN ({inner})", tr);
    }
}
