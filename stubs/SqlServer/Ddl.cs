// Stand-in for Microsoft SQL Server: CREATE/ALTER/DROP of tables, views, indexes and triggers.
// A table's SQL Server definition lives in __columns; the SQLite table is rebuilt from it after
// each ALTER. T-SQL triggers are kept in __triggers and run by the engine after each statement.
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn;

public sealed partial class Engine
{
    sealed class Col
    {
        public string Name; public SqlType Type; public bool NotNull; public string Default; public bool Ident; public int Pk; public long Seed = 1;
    }

    void ExecDdl(TSqlStatement st, Translator tr)
    {
        switch (st)
        {
            // Only the last part of the name is used, so a schema prefix such as dbo is dropped.
            case CreateTableStatement ct: CreateTable(ct.SchemaObjectName.BaseIdentifier.Value, ct.Definition, false); break;
            case AlterTableAddTableElementStatement a: AlterAdd(tr.TableKey(a.SchemaObjectName), a.Definition, tr); break;
            case AlterTableAlterColumnStatement ac:
            {
                string table = tr.TableKey(ac.SchemaObjectName);
                var cols = LoadCols(table);
                var c = cols.FirstOrDefault(x => x.Name.Equals(ac.ColumnIdentifier.Value, StringComparison.OrdinalIgnoreCase))
                    ?? throw new SqlError($"Invalid column name '{ac.ColumnIdentifier.Value}'.", 207);
                if (ac.DataType != null) c.Type = Translator.DataType(ac.DataType, false);
                c.NotNull = ac.AlterTableAlterColumnOption == AlterTableAlterColumnOption.NoOptionDefined
                    ? c.NotNull || c.Pk > 0 : c.NotNull;
                if (ac.DataType != null) c.NotNull = Text(ac).Contains("NOT NULL", StringComparison.OrdinalIgnoreCase) || c.Pk > 0 || c.Ident;
                Rebuild(table, cols);
                break;
            }
            case AlterTableDropTableElementStatement ad:
            {
                string table = tr.TableKey(ad.SchemaObjectName);
                var cols = LoadCols(table);
                bool changed = false;
                foreach (var e in ad.AlterTableDropTableElements)
                    if (e.TableElementType == TableElementType.Column) { changed |= cols.RemoveAll(c => c.Name.Equals(e.Name.Value, StringComparison.OrdinalIgnoreCase)) > 0; }
                    else if (e.TableElementType == TableElementType.Index || e.TableElementType == TableElementType.Constraint)
                        Run("DROP INDEX IF EXISTS " + Translator.Q(e.Name.Value));
                if (changed) Rebuild(table, cols);
                break;
            }
            // CHECK/NOCHECK and ENABLE/DISABLE of constraints do nothing here, since foreign keys
            // and checks are not enforced anyway.
            case AlterTableConstraintModificationStatement: break;
            case CreateIndexStatement ci:
            {
                string table = tr.TableName(ci.OnName);
                string cols = string.Join(", ", ci.Columns.Select(c => Translator.Q(c.Column.MultiPartIdentifier.Identifiers[^1].Value) + (c.SortOrder == SortOrder.Descending ? " DESC" : "")));
                // Only the key columns, their sort order and UNIQUE are kept. CLUSTERED, INCLUDE
                // columns and a WHERE filter are dropped.
                Exec1($"CREATE {(ci.Unique ? "UNIQUE " : "")}INDEX {Translator.Q(ci.Name.Value)} ON {table} ({cols})");
                break;
            }
            case DropIndexStatement di:
                foreach (var c in di.DropIndexClauses)
                    if (c is DropIndexClause d) Exec1($"DROP INDEX {(di.IsIfExists ? "IF EXISTS " : "")}{Translator.Q(d.Index.Value)}");
                break;
            case DropTableStatement dt:
                foreach (var o in dt.Objects)
                {
                    string name = o.BaseIdentifier.Value;
                    Exec1($"DROP TABLE {(dt.IsIfExists ? "IF EXISTS " : "")}{Translator.Q(name)}");
                    Params("DELETE FROM __columns WHERE tbl = $a; DELETE FROM __triggers WHERE tbl = $a", name);
                    _schema.Remove(name);
                }
                break;
            case CreateViewStatement cv:
            {
                string name = cv.SchemaObjectName.BaseIdentifier.Value;
                Exec1("CREATE VIEW " + Translator.Q(name) + ViewColumns(cv.Columns) + " AS " + tr.Select(cv.SelectStatement));
                SaveViewCols(name, cv.Columns, tr.Elements);
                break;
            }
            case DropViewStatement dv:
                foreach (var o in dv.Objects)
                {
                    Exec1($"DROP VIEW {(dv.IsIfExists ? "IF EXISTS " : "")}{Translator.Q(o.BaseIdentifier.Value)}");
                    Params("DELETE FROM __columns WHERE tbl = $a", o.BaseIdentifier.Value);
                    _schema.Remove(o.BaseIdentifier.Value);
                }
                break;
            case CreateTriggerStatement ctr:
            {
                if (ctr.TriggerType == TriggerType.InsteadOf) throw new SqlError("INSTEAD OF triggers are not supported by the SQL Server stand-in.", 102, 15);
                string table = ctr.TriggerObject.Name.BaseIdentifier.Value;
                string events = string.Join(",", ctr.TriggerActions.Select(a => a.TriggerActionType.ToString().ToLowerInvariant()));
                // Only other triggers are checked for the name; SQL Server would also refuse a
                // name held by a table or view.
                if (Count("SELECT count(*) FROM __triggers WHERE name = $a", ctr.Name.BaseIdentifier.Value) > 0)
                    throw new SqlError($"There is already an object named '{ctr.Name.BaseIdentifier.Value}' in the database.", 2714);
                Params("INSERT OR REPLACE INTO __triggers (name, tbl, events, body) VALUES ($a, $b, $c, $d)", ctr.Name.BaseIdentifier.Value, table, events, Text(ctr));
                break;
            }
            // Any other procedure is not stored either, where SQL Server would create it.
            case CreateProcedureStatement: break;   // the one procedure the code calls, BackupBrirobex, is built in
            case DropTriggerStatement dtr:
                foreach (var o in dtr.Objects) Params("DELETE FROM __triggers WHERE name = $a", o.BaseIdentifier.Value);
                break;
            default:
                throw new SqlError($"The SQL Server stand-in does not support {st.GetType().Name}.", 102, 15);
        }
    }

    static string Text(TSqlFragment f) => Translator.Text(f);

    // The SQL Server types of a view's columns, as far as they are known.
    void SaveViewCols(string name, IList<Identifier> names, List<(string name, SqlType type)> elems)
    {
        if (elems == null || elems.Any(e => e.type == null) || names.Count > 0 && names.Count != elems.Count) { Params("DELETE FROM __columns WHERE tbl = $a", name); _schema.Remove(name); return; }
        SaveCols(name, elems.Select((e, i) => new Col { Name = names.Count > 0 ? names[i].Value : e.name, Type = e.type }).ToList());
    }

    static string ViewColumns(IList<Identifier> cols) => cols.Count == 0 ? "" : " (" + string.Join(", ", cols.Select(c => Translator.Q(c.Value))) + ")";

    void Exec1(string sql)
    {
        try { Run(sql); }
        catch (SqliteException ex) { throw Map(ex); }
    }

    void Params(string sql, params object[] values)
    {
        using var cmd = _db.CreateCommand();
        cmd.CommandText = sql;
        for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("$" + (char)('a' + i), values[i] ?? DBNull.Value);
        cmd.ExecuteNonQuery();
    }

    long Count(string sql, params object[] values)
    {
        using var cmd = _db.CreateCommand();
        cmd.CommandText = sql;
        for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("$" + (char)('a' + i), values[i] ?? DBNull.Value);
        return System.Convert.ToInt64(cmd.ExecuteScalar());
    }

    Col ColumnDef(ColumnDefinition cd, Translator tr)
    {
        if (cd.ComputedColumnExpression != null) throw new SqlError("Computed columns are not supported by the SQL Server stand-in.", 102, 15);
        var c = new Col { Name = cd.ColumnIdentifier.Value, Type = Translator.DataType(cd.DataType, false) };
        if (cd.IdentityOptions != null)
        {
            c.Ident = c.NotNull = true;
            // Only the seed is read; the increment of IDENTITY(seed, increment) is not, so new
            // values step by one as SQLite's AUTOINCREMENT gives them.
            if (cd.IdentityOptions.IdentitySeed != null) c.Seed = long.Parse(Translator.Text(cd.IdentityOptions.IdentitySeed));
        }
        if (cd.DefaultConstraint != null) c.Default = tr.Expr(cd.DefaultConstraint.Expression);
        foreach (var k in cd.Constraints)
            switch (k)
            {
                case NullableConstraintDefinition n: c.NotNull = !n.Nullable || c.Ident; break;
                case UniqueConstraintDefinition u when u.IsPrimaryKey: c.Pk = 1; c.NotNull = true; break;
                case DefaultConstraintDefinition d: c.Default = tr.Expr(d.Expression); break;
            }
        return c;
    }

    void CreateTable(string name, TableDefinition def, bool temp)
    {
        var tr = new Translator(this);
        var cols = def.ColumnDefinitions.Select(cd => ColumnDef(cd, tr)).ToList();
        var uniques = new List<(string name, List<string> cols)>();
        foreach (var k in def.TableConstraints) TableConstraint(k, cols, uniques, tr);
        // Any sqlite_master entry counts, indexes and triggers included, and case is ignored; SQL
        // Server keeps index names apart from table names.
        if (!temp && Count("SELECT count(*) FROM sqlite_master WHERE name = $a COLLATE NOCASE", name) > 0)
            throw new SqlError($"There is already an object named '{name}' in the database.", 2714);
        Exec1(CreateSql((temp ? "temp." : "") + Translator.Q(name), cols));
        var seedCol = cols.FirstOrDefault(c => c.Ident && c.Seed != 1);
        if (seedCol != null) Params("INSERT INTO sqlite_sequence (name, seq) VALUES ($a, $b)", name, seedCol.Seed - 1);
        if (!temp) SaveCols(name, cols);
        foreach (var u in uniques)
            Exec1($"CREATE UNIQUE INDEX {(temp ? "temp." : "")}{Translator.Q(u.name ?? "UQ_" + name + "_" + string.Join("_", u.cols))} ON {Translator.Q(name)} ({string.Join(", ", u.cols.Select(Translator.Q))})");
        _schema[name] = cols.ToDictionary(c => c.Name, c => c.Type, StringComparer.OrdinalIgnoreCase);
    }

    void TableConstraint(ConstraintDefinition k, List<Col> cols, List<(string, List<string>)> uniques, Translator tr)
    {
        switch (k)
        {
            case UniqueConstraintDefinition u:
            {
                var names = u.Columns.Select(c => c.Column.MultiPartIdentifier.Identifiers[^1].Value).ToList();
                if (u.IsPrimaryKey)
                {
                    foreach (var c in cols) c.Pk = 0;
                    for (int i = 0; i < names.Count; i++)
                    {
                        var c = cols.FirstOrDefault(x => x.Name.Equals(names[i], StringComparison.OrdinalIgnoreCase)) ?? throw new SqlError($"Invalid column name '{names[i]}'.", 207);
                        c.Pk = i + 1; c.NotNull = true;
                    }
                }
                else uniques.Add((u.ConstraintIdentifier?.Value, names));
                break;
            }
            case DefaultConstraintDefinition d:
            {
                var c = cols.FirstOrDefault(x => x.Name.Equals(d.Column?.Value, StringComparison.OrdinalIgnoreCase)) ?? throw new SqlError($"Invalid column name '{d.Column?.Value}'.", 207);
                c.Default = tr.Expr(d.Expression);
                break;
            }
            // FOREIGN KEY and CHECK constraints are accepted and not enforced.
        }
    }

    static string CreateSql(string qname, List<Col> cols)
    {
        var parts = new List<string>();
        var ident = cols.FirstOrDefault(c => c.Ident);
        foreach (var c in cols)
        {
            // An identity column becomes SQLite's rowid whatever its declared type, so int or
            // smallint limits do not apply, and it is the table's primary key. A declared primary
            // key on other columns then becomes a UNIQUE constraint below.
            string s = Translator.Q(c.Name) + " " + (c.Ident ? "INTEGER PRIMARY KEY AUTOINCREMENT" : c.Type.ToString().Replace("(max)", ""));
            if (c.NotNull && !c.Ident) s += " NOT NULL";
            if (c.Default != null) s += " DEFAULT (" + c.Default + ")";
            // NOCASE ignores case only for ASCII letters, so accented letters still differ by
            // case, unlike SQL Server's usual case-insensitive collations.
            if (c.Type.IsString) s += " COLLATE NOCASE";
            parts.Add(s);
        }
        var pk = cols.Where(c => c.Pk > 0).OrderBy(c => c.Pk).Select(c => Translator.Q(c.Name)).ToList();
        if (pk.Count > 0 && !(pk.Count == 1 && ident != null && ident.Pk > 0))
            parts.Add((ident != null ? "UNIQUE (" : "PRIMARY KEY (") + string.Join(", ", pk) + ")");
        return $"CREATE TABLE {qname} ({string.Join(", ", parts)})";
    }

    List<Col> LoadCols(string table)
    {
        var cols = new List<Col>();
        using var cmd = _db.CreateCommand();
        cmd.CommandText = "SELECT name, type, \"notnull\", dflt, ident, pk FROM __columns WHERE tbl = $t ORDER BY ord";
        cmd.Parameters.AddWithValue("$t", table);
        using (var r = cmd.ExecuteReader())
            while (r.Read())
                cols.Add(new Col { Name = r.GetString(0), Type = SqlType.Parse(r.GetString(1)), NotNull = r.GetInt64(2) != 0, Default = r.IsDBNull(3) ? null : r.GetString(3), Ident = r.GetInt64(4) != 0, Pk = r.GetInt32(5) });
        if (cols.Count == 0) throw new SqlError($"Cannot find the object \"{table}\" because it does not exist or you do not have permissions.", 4902);
        return cols;
    }

    void SaveCols(string table, List<Col> cols)
    {
        Run("SAVEPOINT __cols");
        Params("DELETE FROM __columns WHERE tbl = $a", table);
        for (int i = 0; i < cols.Count; i++)
        {
            var c = cols[i];
            Params("INSERT INTO __columns (tbl, ord, name, type, \"notnull\", dflt, ident, pk) VALUES ($a, $b, $c, $d, $e, $f, $g, $h)",
                table, i, c.Name, c.Type.ToString(), c.NotNull ? 1 : 0, c.Default, c.Ident ? 1 : 0, c.Pk);
        }
        Run("RELEASE __cols");
        _schema.Remove(table);
    }

    void AlterAdd(string table, TableDefinition def, Translator tr)
    {
        var cols = LoadCols(table);
        foreach (var cd in def.ColumnDefinitions)
        {
            if (cols.Any(c => c.Name.Equals(cd.ColumnIdentifier.Value, StringComparison.OrdinalIgnoreCase)))
                throw new SqlError($"Column names in each table must be unique. Column name '{cd.ColumnIdentifier.Value}' in table '{table}' is specified more than once.", 2705);
            cols.Add(ColumnDef(cd, tr));
        }
        var uniques = new List<(string name, List<string> cols)>();
        foreach (var k in def.TableConstraints) TableConstraint(k, cols, uniques, tr);
        if (def.ColumnDefinitions.Count > 0 || def.TableConstraints.Any(k => k is DefaultConstraintDefinition || k is UniqueConstraintDefinition { IsPrimaryKey: true }))
            Rebuild(table, cols);
        foreach (var u in uniques)
            Exec1($"CREATE UNIQUE INDEX {Translator.Q(u.name ?? "UQ_" + table + "_" + string.Join("_", u.cols))} ON {Translator.Q(table)} ({string.Join(", ", u.cols.Select(Translator.Q))})");
    }

    // Rebuilds the SQLite table from its SQL Server definition, keeping rows, indexes and the identity.
    void Rebuild(string table, List<Col> cols)
    {
        string real;
        using (var cmd = _db.CreateCommand())
        {
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type = 'table' AND name = $t COLLATE NOCASE";
            cmd.Parameters.AddWithValue("$t", table);
            real = cmd.ExecuteScalar() as string ?? throw new SqlError($"Invalid object name '{table}'.", 208);
        }
        var old = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        using (var cmd = _db.CreateCommand())
        {
            cmd.CommandText = "SELECT name FROM pragma_table_info($t)";
            cmd.Parameters.AddWithValue("$t", real);
            using var r = cmd.ExecuteReader();
            while (r.Read()) old.Add(r.GetString(0));
        }
        var indexes = new List<string>();
        using (var cmd = _db.CreateCommand())
        {
            cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type = 'index' AND tbl_name = $t AND sql IS NOT NULL";
            cmd.Parameters.AddWithValue("$t", real);
            using var r = cmd.ExecuteReader();
            while (r.Read()) indexes.Add(r.GetString(0));
        }
        object seq = null;
        if (Count("SELECT count(*) FROM sqlite_master WHERE name = 'sqlite_sequence'") > 0)
            using (var cmd = _db.CreateCommand())
            {
                cmd.CommandText = "SELECT seq FROM sqlite_sequence WHERE name = $t";
                cmd.Parameters.AddWithValue("$t", real);
                seq = cmd.ExecuteScalar();
            }
        var common = string.Join(", ", cols.Where(c => old.Contains(c.Name)).Select(c => Translator.Q(c.Name)));
        bool own = !InTran;
        if (own) Run("SAVEPOINT __rebuild");
        try
        {
            Exec1(CreateSql("\"__rebuild\"", cols));
            if (common.Length > 0) Exec1($"INSERT INTO \"__rebuild\" ({common}) SELECT {common} FROM {Translator.Q(real)}");
            Exec1($"DROP TABLE {Translator.Q(real)}");
            Exec1($"ALTER TABLE \"__rebuild\" RENAME TO {Translator.Q(real)}");
            foreach (var ix in indexes) Exec1(ix);
            if (seq != null) Params("UPDATE sqlite_sequence SET seq = $b WHERE name = $a", real, seq);
            SaveCols(real, cols);
            if (own) Run("RELEASE __rebuild");
        }
        catch
        {
            if (own) { Run("ROLLBACK TO __rebuild"); Run("RELEASE __rebuild"); }
            throw;
        }
    }

    // ---------- triggers ----------

    List<string> TriggersFor(string table, byte curCmd)
    {
        string ev = curCmd switch { 0xC3 => "insert", 0xC5 => "update", _ => "delete" };
        var list = new List<string>();
        using var cmd = _db.CreateCommand();
        cmd.CommandText = "SELECT body, events FROM __triggers WHERE tbl = $t";
        cmd.Parameters.AddWithValue("$t", table);
        using var r = cmd.ExecuteReader();
        while (r.Read()) if (r.GetString(1).Split(',').Contains(ev)) list.Add(r.GetString(0));
        return list;
    }

    // Temporary SQLite triggers copy the rows that the next statement touches into temp tables.
    void Capture(string table, bool on)
    {
        string k = Translator.Q("__cap_" + table);
        string ins = Translator.Q("__ins_" + table), del = Translator.Q("__del_" + table);
        Run($"DROP TRIGGER IF EXISTS temp.{k.Insert(1, "i")}; DROP TRIGGER IF EXISTS temp.{k.Insert(1, "u")}; DROP TRIGGER IF EXISTS temp.{k.Insert(1, "d")}; " +
            $"DROP TABLE IF EXISTS temp.{ins}; DROP TABLE IF EXISTS temp.{del};");
        if (!on) return;
        var names = new List<string>();
        using (var cmd = _db.CreateCommand())
        {
            cmd.CommandText = "SELECT name FROM pragma_table_info($t)";
            cmd.Parameters.AddWithValue("$t", table);
            using var r = cmd.ExecuteReader();
            while (r.Read()) names.Add(Translator.Q(r.GetString(0)));
        }
        string neu = string.Join(", ", names.Select(n => "NEW." + n)), old = string.Join(", ", names.Select(n => "OLD." + n));
        string t = "main." + Translator.Q(table);
        Run($"CREATE TEMP TABLE {ins} AS SELECT * FROM {t} WHERE 0; CREATE TEMP TABLE {del} AS SELECT * FROM {t} WHERE 0; " +
            $"CREATE TEMP TRIGGER {k.Insert(1, "i")} AFTER INSERT ON {t} BEGIN INSERT INTO {ins} VALUES ({neu}); END; " +
            $"CREATE TEMP TRIGGER {k.Insert(1, "u")} AFTER UPDATE ON {t} BEGIN INSERT INTO {ins} VALUES ({neu}); INSERT INTO {del} VALUES ({old}); END; " +
            $"CREATE TEMP TRIGGER {k.Insert(1, "d")} AFTER DELETE ON {t} BEGIN INSERT INTO {del} VALUES ({old}); END;");
    }

    void FireTriggers(string table, List<string> bodies, HashSet<string> setColumns)
    {
        int n = ++_temps;
        string ti = "__inserted" + n, td = "__deleted" + n;
        Run($"CREATE TEMP TABLE {Translator.Q(ti)} AS SELECT * FROM temp.{Translator.Q("__ins_" + table)}; " +
            $"CREATE TEMP TABLE {Translator.Q(td)} AS SELECT * FROM temp.{Translator.Q("__del_" + table)};");
        Capture(table, false);
        var saved = (_vars, _noCount, Trigger);
        _triggerDepth++;
        try
        {
            foreach (var body in bodies)
            {
                var ct = (CreateTriggerStatement)((TSqlScript)new TSql170Parser(true).Parse(new StringReader(body), out _)).Batches[0].Statements[0];
                _vars = new Dictionary<string, Var>(StringComparer.OrdinalIgnoreCase);
                Trigger = new TriggerContext { Table = table, Inserted = ti, Deleted = td, Columns = setColumns };
                foreach (var s in ct.StatementList.Statements) if (!Exec(s)) break;
            }
        }
        finally
        {
            _triggerDepth--;
            (_vars, _noCount, Trigger) = saved;
            Run($"DROP TABLE IF EXISTS temp.{Translator.Q(ti)}; DROP TABLE IF EXISTS temp.{Translator.Q(td)};");
        }
    }
}
