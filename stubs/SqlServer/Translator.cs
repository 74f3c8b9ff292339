// Stand-in for Microsoft SQL Server: rewrites the T-SQL that the callers send (parsed with
// ScriptDom) into SQLite SQL, and works out the SQL Server type of each expression.
using System.Collections;
using System.Reflection;
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn;

public sealed class Translator
{
    readonly Engine _eng;
    public readonly HashSet<string> UsedVars = new(StringComparer.OrdinalIgnoreCase);
    readonly List<List<(string alias, string table, Dictionary<string, SqlType> cols)>> _scopes = new();
    readonly Dictionary<string, QueryDerivedTable> _applies = new(StringComparer.OrdinalIgnoreCase);   // OUTER APPLY (query) alias

    public Translator(Engine eng) { _eng = eng; }

    public static string Q(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";
    public static string Lit(string s) => "'" + s.Replace("'", "''") + "'";
    public static string VarName(string name) => "@" + name.TrimStart('@').ToLowerInvariant();

    static SqlError Unsupported(TSqlFragment f) => new($"The SQL Server stand-in does not support {f.GetType().Name}: {Text(f)}", 102, 15);

    public static string Text(TSqlFragment f)
    {
        if (f == null || f.FirstTokenIndex < 0) return "";
        var sb = new StringBuilder();
        for (int i = f.FirstTokenIndex; i <= f.LastTokenIndex; i++) sb.Append(f.ScriptTokenStream[i].Text);
        return sb.ToString();
    }

    // ---------- names ----------

    public string TableName(SchemaObjectName so)
    {
        string b = so.BaseIdentifier.Value;
        if (so.SchemaIdentifier?.Value.Equals("sys", StringComparison.OrdinalIgnoreCase) == true) return Q("sys_" + b.ToLowerInvariant());
        var trig = _eng.Trigger;
        if (trig != null && so.SchemaIdentifier == null)
        {
            if (b.Equals("inserted", StringComparison.OrdinalIgnoreCase)) return Q(trig.Inserted);
            if (b.Equals("deleted", StringComparison.OrdinalIgnoreCase)) return Q(trig.Deleted);
        }
        return Q(b);
    }

    public string TableKey(SchemaObjectName so)
    {
        var trig = _eng.Trigger;
        string b = so.BaseIdentifier.Value;
        if (trig != null && so.SchemaIdentifier == null && (b.Equals("inserted", StringComparison.OrdinalIgnoreCase) || b.Equals("deleted", StringComparison.OrdinalIgnoreCase)))
            return trig.Table;
        return b;
    }

    public static string TableVar(string name) => "tv_" + name.TrimStart('@').ToLowerInvariant();

    // ---------- scopes and types ----------

    void PushScope(FromClause from)
    {
        var scope = new List<(string, string, Dictionary<string, SqlType>)>();
        if (from != null) foreach (var t in from.TableReferences) AddScope(scope, t);
        _scopes.Add(scope);
    }

    void PopScope() => _scopes.RemoveAt(_scopes.Count - 1);

    void AddScope(List<(string alias, string table, Dictionary<string, SqlType> cols)> scope, TableReference t)
    {
        switch (t)
        {
            case NamedTableReference n:
            {
                string key = TableKey(n.SchemaObject);
                var cols = n.SchemaObject.SchemaIdentifier == null && _ctes.TryGetValue(key, out var c) ? c : _eng.Columns(key);
                scope.Add((n.Alias?.Value ?? n.SchemaObject.BaseIdentifier.Value, key, cols));
                break;
            }
            case VariableTableReference v:
                scope.Add((v.Alias?.Value ?? v.Variable.Name, TableVar(v.Variable.Name), _eng.Columns(TableVar(v.Variable.Name))));
                break;
            case QueryDerivedTable d:
                scope.Add((d.Alias?.Value, null, QueryColumns(d.QueryExpression)));
                break;
            case UnqualifiedJoin { UnqualifiedJoinType: UnqualifiedJoinType.OuterApply, SecondTableReference: QueryDerivedTable a } u:
                AddScope(scope, u.FirstTableReference); AddScope(scope, a); _applies[a.Alias.Value] = a; break;
            case JoinTableReference j: AddScope(scope, j.FirstTableReference); AddScope(scope, j.SecondTableReference); break;
            case JoinParenthesisTableReference p: AddScope(scope, p.Join); break;
        }
    }

    Dictionary<string, SqlType> QueryColumns(QueryExpression q)
    {
        var cols = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
        while (q is BinaryQueryExpression b) q = b.FirstQueryExpression;
        while (q is QueryParenthesisExpression p) q = p.QueryExpression;
        if (q is not QuerySpecification qs) return cols;
        PushScope(qs.FromClause);
        foreach (var e in qs.SelectElements)
            if (e is SelectScalarExpression s)
            {
                string name = s.ColumnName?.Value ?? (s.Expression as ColumnReferenceExpression)?.MultiPartIdentifier?.Identifiers.Last().Value;
                if (name != null) cols[name] = TypeOf(s.Expression);
            }
            else if (e is SelectStarExpression)
                foreach (var sc in _scopes[^1]) foreach (var kv in sc.cols) cols.TryAdd(kv.Key, kv.Value);
        PopScope();
        return cols;
    }

    SqlType ColType(ColumnReferenceExpression c) => Resolve(c).type;

    // The scope (index in _scopes, -1: not known) and type of a column.
    (int scope, SqlType type) Resolve(ColumnReferenceExpression c)
    {
        var ids = c.MultiPartIdentifier?.Identifiers;
        if (ids == null || ids.Count == 0) return (-1, null);
        string col = ids[^1].Value, qual = ids.Count > 1 ? ids[^2].Value : null;
        for (int i = _scopes.Count - 1; i >= 0; i--)
            foreach (var (alias, table, cols) in _scopes[i])
            {
                if (qual != null && !qual.Equals(alias, StringComparison.OrdinalIgnoreCase) && !qual.Equals(table, StringComparison.OrdinalIgnoreCase)) continue;
                if (cols.TryGetValue(col, out var t)) return (i, t);
            }
        return (-1, null);
    }

    // An aggregate whose argument names only columns of enclosing queries belongs to the enclosing
    // query (as in SQL Server); SQLite takes it so only as the value of a subquery of its own.
    string Aggregate(FunctionCall f, string sql)
    {
        var refs = new ColumnRefs();
        f.Parameters[0].Accept(refs);
        return f.OverClause == null && refs.Found.Count > 0 && refs.Found.All(c => Resolve(c).scope is >= 0 and var s && s < _scopes.Count - 1) ? "(SELECT " + sql + ")" : sql;
    }

    sealed class ColumnRefs : TSqlFragmentVisitor
    {
        public readonly List<ColumnReferenceExpression> Found = new();
        public override void Visit(ColumnReferenceExpression node) => Found.Add(node);
    }

    static int Rank(SqlType t) => t?.Name switch
    {
        "float" => 10, "real" => 9, "decimal" or "numeric" => 8, "money" => 7, "smallmoney" => 6, "bigint" => 5, "int" => 4, "smallint" => 3, "tinyint" => 2, "bit" => 1, _ => 0,
    };

    static SqlType Wider(SqlType a, SqlType b)
    {
        if (a == null) return b;
        if (b == null) return a;
        if (a.IsDate || b.IsDate) return a.IsDate ? a : b;
        if (a.IsString && b.IsString)
            return SqlType.Of(a.IsUnicode || b.IsUnicode ? "nvarchar" : "varchar", a.Length < 0 || b.Length < 0 ? -1 : Math.Max(a.Length, b.Length));
        if (a.IsString) return b;
        if (b.IsString) return a;
        var w = Rank(a) >= Rank(b) ? a : b;
        if (w.Name is "decimal" or "numeric")
        {
            byte scale = Math.Max(a.Scale, b.Scale);
            return SqlType.Of("decimal", 0, (byte)Math.Min(38, Math.Max(a.Precision - a.Scale, b.Precision - b.Scale) + scale + 1), scale);
        }
        if (w.Name is "bit" or "tinyint" or "smallint") return SqlType.Int;
        return w;
    }

    public SqlType TypeOf(ScalarExpression e)
    {
        switch (e)
        {
            case ColumnReferenceExpression c: return ColType(c);
            case IntegerLiteral i: return long.TryParse(i.Value, out var l) && (l > int.MaxValue || l < int.MinValue) ? SqlType.Of("numeric", 0, 19, 0) : SqlType.Int;
            case NumericLiteral n:
            {
                var parts = n.Value.Split('.');
                byte scale = (byte)(parts.Length > 1 ? parts[1].Length : 0);
                return SqlType.Of("numeric", 0, (byte)Math.Max(n.Value.Length - 1, scale), scale);
            }
            case RealLiteral: return SqlType.Float;
            case MoneyLiteral: return SqlType.Of("money");
            case StringLiteral s: return SqlType.Of(s.IsNational ? "nvarchar" : "varchar", Math.Max(1, s.Value.Length));
            case BinaryLiteral: return SqlType.Of("varbinary", 8000);
            case VariableReference v: return _eng.VarType(v.Name);
            case GlobalVariableExpression g: return g.Name.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) ? SqlType.Of("numeric", 0, 38, 0) : SqlType.Int;
            case CastCall cc: return DataType(cc.DataType, true);
            case ConvertCall cv: return DataType(cv.DataType, true);
            case ParenthesisExpression p: return TypeOf(p.Expression);
            case UnaryExpression u: return TypeOf(u.Expression);
            case ScalarSubquery sq: return QueryColumns(sq.QueryExpression).Values.FirstOrDefault() ?? FirstElementType(sq.QueryExpression);
            case CoalesceExpression co: return co.Expressions.Select(TypeOf).Aggregate((SqlType)null, Wider);
            case NullIfExpression ni: return TypeOf(ni.FirstExpression);
            case SearchedCaseExpression sc: return sc.WhenClauses.Select(w => TypeOf(w.ThenExpression)).Append(TypeOf(sc.ElseExpression)).Aggregate((SqlType)null, Wider);
            case SimpleCaseExpression sc: return sc.WhenClauses.Select(w => TypeOf(w.ThenExpression)).Append(TypeOf(sc.ElseExpression)).Aggregate((SqlType)null, Wider);
            case IIfCall ii: return Wider(TypeOf(ii.ThenExpression), TypeOf(ii.ElseExpression));
            case BinaryExpression b:
            {
                var l2 = TypeOf(b.FirstExpression); var r = TypeOf(b.SecondExpression);
                if (b.BinaryExpressionType == BinaryExpressionType.Add && (l2?.IsString == true && r?.IsString != false || r?.IsString == true && l2?.IsString != false))
                    return SqlType.Of(l2?.IsUnicode == true || r?.IsUnicode == true ? "nvarchar" : "varchar",
                        l2 == null || r == null || l2.Length < 0 || r.Length < 0 ? 8000 : Math.Min(8000, l2.Length + r.Length));
                if (b.BinaryExpressionType == BinaryExpressionType.Divide && (l2?.Name is "decimal" or "numeric" || r?.Name is "decimal" or "numeric"))
                    return SqlType.Of("decimal", 0, 38, 6);
                return Wider(l2, r);
            }
            case FunctionCall f: return FunctionType(f);
            case LeftFunctionCall lf: return TypeOf(lf.Parameters[0]);
            case RightFunctionCall rf: return TypeOf(rf.Parameters[0]);
        }
        return null;
    }

    SqlType FirstElementType(QueryExpression q)
    {
        while (q is BinaryQueryExpression b) q = b.FirstQueryExpression;
        if (q is not QuerySpecification qs || qs.SelectElements.Count == 0 || qs.SelectElements[0] is not SelectScalarExpression s) return null;
        PushScope(qs.FromClause);
        try { return TypeOf(s.Expression); } finally { PopScope(); }
    }

    SqlType FunctionType(FunctionCall f)
    {
        var ps = f.Parameters;
        SqlType First() => ps.Count > 0 ? TypeOf(ps[0]) : null;
        switch (f.FunctionName.Value.ToLowerInvariant())
        {
            case "isnull": return First() ?? (ps.Count > 1 ? TypeOf(ps[1]) : null);
            case "count": case "len": case "charindex": case "binary_checksum": case "checksum": case "datediff": case "datepart": case "year": case "month": case "day": case "object_id": case "ascii": case "unicode": case "isnumeric":
                return SqlType.Int;
            case "count_big": case "row_number": case "rank": case "dense_rank": return SqlType.BigInt;
            case "sum": case "avg":
            {
                var t = First();
                if (t == null) return null;
                if (t.Name is "decimal" or "numeric") return SqlType.Of("decimal", 0, 38, t.Scale);
                if (t.Name is "bit" or "tinyint" or "smallint") return SqlType.Int;
                return t.Name == "real" ? SqlType.Float : t;
            }
            case "min": case "max": case "abs": case "round": case "floor": case "ceiling": return First();
            case "getdate": case "getutcdate": case "sysdatetime": return SqlType.DateTime;
            case "dateadd": return ps.Count > 2 ? TypeOf(ps[2]) ?? SqlType.DateTime : SqlType.DateTime;
            case "substring": case "left": case "right": case "replace": case "upper": case "lower": case "ltrim": case "rtrim": case "stuff": case "reverse":
            {
                var t = First();
                return t != null && t.IsString ? SqlType.Of(t.IsUnicode ? "nvarchar" : "varchar", t.Name is "text" or "ntext" ? -1 : t.Length) : SqlType.VarChar(8000);
            }
            case "newid": return SqlType.Of("uniqueidentifier");
            case "scope_identity": case "ident_current": return SqlType.Of("numeric", 0, 38, 0);
            case "format": return SqlType.NVarChar(4000);
            case "hashbytes": return SqlType.Of("varbinary", 8000);
            case "db_name": return SqlType.NVarChar(128);
            case "space": case "replicate": case "char": case "str": return SqlType.VarChar(8000);
            case "value" when f.CallTarget != null: return SqlType.NVarChar(-1);
        }
        return null;
    }

    public static SqlType DataType(DataTypeReference d, bool defaultLength)
    {
        if (d is not SqlDataTypeReference s) return SqlType.NVarChar(-1);
        string name = s.Name.BaseIdentifier.Value.ToLowerInvariant();
        var t = SqlType.Parse(name) ?? throw new SqlError($"Type {name} is not supported by the SQL Server stand-in.", 243);
        if (s.Parameters.Count > 0)
        {
            string p0 = s.Parameters[0].Value;
            if (t.Name is "decimal" or "numeric") { t.Precision = byte.Parse(p0); t.Scale = s.Parameters.Count > 1 ? byte.Parse(s.Parameters[1].Value) : (byte)0; }
            else t.Length = p0.Equals("max", StringComparison.OrdinalIgnoreCase) ? -1 : int.Parse(p0);
        }
        else if (t.Name is "char" or "nchar" or "binary" && !defaultLength) t.Length = 1;
        else if (t.Name is "char" or "nchar" or "binary") t.Length = 30;
        else if (t.Name is "varchar" or "nvarchar" or "varbinary") t.Length = defaultLength ? 30 : 1;
        return t;
    }

    // ---------- expressions ----------

    public string Expr(ScalarExpression e)
    {
        switch (e)
        {
            case null: return "NULL";
            case ColumnReferenceExpression c:
            {
                if (c.ColumnType == ColumnType.Wildcard) return c.MultiPartIdentifier == null ? "*" : Q(c.MultiPartIdentifier.Identifiers[^1].Value) + ".*";
                var ids = c.MultiPartIdentifier.Identifiers;
                string col = Q(ids[^1].Value);
                if (ids.Count == 1) return col;
                string qual = ids[^2].Value;
                // SQLite has no APPLY: a column of an OUTER APPLY query is its first row's value, or NULL
                if (ids.Count == 2 && _applies.TryGetValue(qual, out var ap)) return $"(SELECT {col} FROM ({Query(ap.QueryExpression)}) LIMIT 1)";
                var trig = _eng.Trigger;
                if (trig != null && ids.Count == 2 && qual.Equals("inserted", StringComparison.OrdinalIgnoreCase)) qual = trig.Inserted;
                else if (trig != null && ids.Count == 2 && qual.Equals("deleted", StringComparison.OrdinalIgnoreCase)) qual = trig.Deleted;
                return Q(qual) + "." + col;
            }
            case IntegerLiteral i: return i.Value;
            case NumericLiteral n: return n.Value;
            case RealLiteral r: return r.Value;
            case MoneyLiteral m: return m.Value.TrimStart('$');
            case StringLiteral s: return Lit(s.Value);
            case NullLiteral: return "NULL";
            case BinaryLiteral b: return "X'" + b.Value[2..] + (b.Value.Length % 2 == 1 ? "0" : "") + "'";
            case DefaultLiteral: return "DEFAULT";
            case VariableReference v: UsedVars.Add(v.Name); return VarName(v.Name);
            case GlobalVariableExpression g:
                switch (g.Name.ToUpperInvariant())
                {
                    case "@@IDENTITY": return "last_insert_rowid()";
                    case "@@ROWCOUNT": return _eng.LastRowCount.ToString();
                    case "@@TRANCOUNT": return _eng.InTran ? "1" : "0";
                    case "@@ERROR": return "0";
                    case "@@VERSION": return Lit("Microsoft SQL Server (SQLite stand-in)");
                }
                throw Unsupported(e);
            case ParenthesisExpression p: return "(" + Expr(p.Expression) + ")";
            case UnaryExpression u:
                return (u.UnaryExpressionType switch { UnaryExpressionType.Negative => "-", UnaryExpressionType.BitwiseNot => "~", _ => "+" }) + Expr(u.Expression);
            case BinaryExpression b: return Binary(b);
            case ScalarSubquery sq: return "(" + Query(sq.QueryExpression) + ")";
            case CastCall cc: return Convert(cc.DataType, cc.Parameter, null);
            case ConvertCall cv: return Convert(cv.DataType, cv.Parameter, cv.Style);
            case TryCastCall tc: return Convert(tc.DataType, tc.Parameter, null);
            case TryConvertCall tv: return Convert(tv.DataType, tv.Parameter, tv.Style);
            case CoalesceExpression co: return "coalesce(" + string.Join(", ", co.Expressions.Select(Expr)) + ")";
            case NullIfExpression ni: return "nullif(" + Expr(ni.FirstExpression) + ", " + Expr(ni.SecondExpression) + ")";
            case IIfCall ii: return "CASE WHEN " + Bool(ii.Predicate) + " THEN " + Expr(ii.ThenExpression) + " ELSE " + Expr(ii.ElseExpression) + " END";
            case SearchedCaseExpression sc:
                return "CASE" + string.Concat(sc.WhenClauses.Select(w => " WHEN " + Bool(w.WhenExpression) + " THEN " + Expr(w.ThenExpression)))
                    + (sc.ElseExpression != null ? " ELSE " + Expr(sc.ElseExpression) : "") + " END";
            case SimpleCaseExpression sc:
                return "CASE " + Expr(sc.InputExpression) + string.Concat(sc.WhenClauses.Select(w => " WHEN " + Expr(w.WhenExpression) + " THEN " + Expr(w.ThenExpression)))
                    + (sc.ElseExpression != null ? " ELSE " + Expr(sc.ElseExpression) : "") + " END";
            case LeftFunctionCall lf: return "tsql_left(" + Expr(lf.Parameters[0]) + ", " + Expr(lf.Parameters[1]) + ")";
            case RightFunctionCall rf: return "tsql_right(" + Expr(rf.Parameters[0]) + ", " + Expr(rf.Parameters[1]) + ")";
            case FunctionCall f: return Function(f);
            case IdentifierLiteral il: return Lit(il.Value);
        }
        throw Unsupported(e);
    }

    string Binary(BinaryExpression b)
    {
        string l = Expr(b.FirstExpression), r = Expr(b.SecondExpression);
        switch (b.BinaryExpressionType)
        {
            case BinaryExpressionType.Add:
            {
                var lt = TypeOf(b.FirstExpression); var rt = TypeOf(b.SecondExpression);
                if (lt?.IsString == true && rt?.IsString == true) return l + " || " + r;
                if (lt?.IsString == true && b.SecondExpression is NullLiteral || rt?.IsString == true && b.FirstExpression is NullLiteral) return "NULL";
                if (lt?.IsNumeric == true && rt?.IsNumeric == true) return l + " + " + r;
                if (lt?.IsDate == true && rt?.IsNumeric == true) return $"tsql_dateadd('day', {r}, {l})";
                return $"tsql_add({l}, {r})";
            }
            case BinaryExpressionType.Subtract: return l + " - " + r;
            case BinaryExpressionType.Multiply: return l + " * " + r;
            case BinaryExpressionType.Divide:
                // integer division only when both sides are integer types (whole decimals are stored as integers)
                return $"tsql_div({l}, {r}, {(TypeOf(b.FirstExpression)?.IsInteger == true && TypeOf(b.SecondExpression)?.IsInteger == true ? 1 : 0)})";
            case BinaryExpressionType.Modulo: return l + " % " + r;
            case BinaryExpressionType.BitwiseAnd: return l + " & " + r;
            case BinaryExpressionType.BitwiseOr: return l + " | " + r;
        }
        throw Unsupported(b);
    }

    string Convert(DataTypeReference dt, ScalarExpression arg, ScalarExpression style)
    {
        var t = DataType(dt, true);
        var src = TypeOf(arg);
        return $"tsql_convert({Lit(t.ToString())}, {Expr(arg)}, {(style == null ? "NULL" : Expr(style))}, {Lit(src?.ToString() ?? "")})";
    }

    string Function(FunctionCall f)
    {
        string name = f.FunctionName.Value.ToLowerInvariant();
        var ps = f.Parameters;
        string A(int i) => Expr(ps[i]);
        string All() => string.Join(", ", ps.Select(Expr));
        if (f.CallTarget is ExpressionCallTarget ect && name == "value") return Expr(ect.Expression);
        if (f.CallTarget is MultiPartIdentifierCallTarget && name == "fn_varbintohexstr") return $"tsql_hex({A(0)})";
        string over = f.OverClause != null ? " " + Over(f.OverClause) : "";
        string distinct = f.UniqueRowFilter == UniqueRowFilter.Distinct ? "DISTINCT " : "";
        switch (name)
        {
            case "isnull": return $"ifnull({A(0)}, {A(1)})";
            case "getdate": case "sysdatetime": return "tsql_getdate()";
            case "getutcdate": return "tsql_getutcdate()";
            case "newid": return "tsql_newid()";
            case "scope_identity": return "last_insert_rowid()";
            case "ident_current": return $"(SELECT seq FROM sqlite_sequence WHERE name = tsql_objname({A(0)}) COLLATE NOCASE)";
            case "object_id":
                return $"(SELECT id FROM sysobjects WHERE name = tsql_objname({A(0)}) COLLATE NOCASE AND ({(ps.Count > 1 ? A(1) : "NULL")} IS NULL OR xtype = trim({(ps.Count > 1 ? A(1) : "NULL")})))";
            case "db_name": return Lit(_eng.Catalog);
            case "dateadd": case "datediff": case "datepart":
                return $"tsql_{name}({Lit(Part(ps[0]))}, {string.Join(", ", ps.Skip(1).Select(Expr))})";
            case "year": case "month": case "day": return $"tsql_datepart('{name}', {A(0)})";
            case "len": case "charindex": case "substring": case "replace": case "stuff": case "upper": case "lower": case "round": case "floor":
            case "ceiling": case "format": case "hashbytes": case "space": case "replicate": case "isnumeric": case "str": case "reverse":
            case "binary_checksum": case "checksum":
                return $"tsql_{name}({All()})";
            case "ltrim": case "rtrim": case "abs": case "coalesce": case "nullif": case "char":
                return $"{name}({All()})";
            case "ascii": case "unicode": return $"unicode({A(0)})";
            case "count": case "count_big":
                return ps.Count == 1 && ps[0] is ColumnReferenceExpression { ColumnType: ColumnType.Wildcard } ? "count(*)" + over : Aggregate(f, $"count({distinct}{A(0)}){over}");
            case "sum": case "avg": case "min": case "max": return Aggregate(f, $"{name}({distinct}{A(0)}){over}");
            case "row_number": case "rank": case "dense_rank": return $"{name}(){over}";
        }
        throw new SqlError($"The SQL Server stand-in does not support the function {f.FunctionName.Value}.", 195, 15);
    }

    static string Part(ScalarExpression e) => e switch
    {
        IdentifierLiteral il => il.Value.ToLowerInvariant(),
        ColumnReferenceExpression c => c.MultiPartIdentifier.Identifiers[^1].Value.ToLowerInvariant(),
        StringLiteral s => s.Value.ToLowerInvariant(),
        _ => Text(e).ToLowerInvariant(),
    };

    string Over(OverClause o)
    {
        var parts = new List<string>();
        if (o.Partitions.Count > 0) parts.Add("PARTITION BY " + string.Join(", ", o.Partitions.Select(Expr)));
        if (o.OrderByClause != null) parts.Add(OrderBy(o.OrderByClause));
        return "OVER (" + string.Join(" ", parts) + ")";
    }

    string OrderBy(OrderByClause o) => "ORDER BY " + string.Join(", ", o.OrderByElements.Select(x =>
        Expr(x.Expression) + (x.SortOrder == SortOrder.Descending ? " DESC" : "")));

    // ---------- predicates ----------

    public string Bool(BooleanExpression b)
    {
        switch (b)
        {
            case BooleanComparisonExpression c:
            {
                string op = c.ComparisonType switch
                {
                    BooleanComparisonType.Equals => "=", BooleanComparisonType.NotEqualToBrackets or BooleanComparisonType.NotEqualToExclamation => "<>",
                    BooleanComparisonType.GreaterThan => ">", BooleanComparisonType.LessThan => "<", BooleanComparisonType.GreaterThanOrEqualTo => ">=",
                    BooleanComparisonType.LessThanOrEqualTo => "<=", BooleanComparisonType.NotLessThan => ">=", BooleanComparisonType.NotGreaterThan => "<=",
                    _ => throw Unsupported(b),
                };
                return Compare(c.FirstExpression, op, c.SecondExpression);
            }
            case BooleanBinaryExpression bb: return Bool(bb.FirstExpression) + (bb.BinaryExpressionType == BooleanBinaryExpressionType.And ? " AND " : " OR ") + Bool(bb.SecondExpression);
            case BooleanNotExpression n: return "NOT " + Bool(n.Expression);
            case BooleanParenthesisExpression p: return "(" + Bool(p.Expression) + ")";
            case BooleanIsNullExpression i: return Expr(i.Expression) + (i.IsNot ? " IS NOT NULL" : " IS NULL");
            case LikePredicate l:
                return Expr(l.FirstExpression) + (l.NotDefined ? " NOT LIKE " : " LIKE ") + Expr(l.SecondExpression) + (l.EscapeExpression != null ? " ESCAPE " + Expr(l.EscapeExpression) : "");
            case InPredicate ip:
                return Expr(ip.Expression) + (ip.NotDefined ? " NOT IN (" : " IN (") + (ip.Subquery != null ? Query(ip.Subquery.QueryExpression) : string.Join(", ", ip.Values.Select(v => DateSide(ip.Expression, v)))) + ")";
            case ExistsPredicate ep: return "EXISTS (" + Query(ep.Subquery.QueryExpression) + ")";
            case BooleanTernaryExpression t:
                return Expr(t.FirstExpression) + (t.TernaryExpressionType == BooleanTernaryExpressionType.NotBetween ? " NOT BETWEEN " : " BETWEEN ")
                    + DateSide(t.FirstExpression, t.SecondExpression) + " AND " + DateSide(t.FirstExpression, t.ThirdExpression);
            case UpdateCall u: return _eng.Trigger?.Updated(u.Identifier.Value) == true ? "1" : "0";
        }
        throw Unsupported(b);
    }

    // A comparison; a date compared with a string compares as dates.
    // Text compares case-insensitively and ignores trailing spaces, as SQL Server's default collation.
    string Compare(ScalarExpression a, string op, ScalarExpression b) => DateSide(b, a) + " " + op + " " + DateSide(a, b)
        + (TypeOf(a)?.IsString == true || TypeOf(b)?.IsString == true ? " COLLATE NOCASE" : "");

    // A string compared with a date is converted to the date's type first (data type precedence).
    string DateSide(ScalarExpression other, ScalarExpression e)
    {
        var ot = TypeOf(other);
        if (ot?.IsDate != true) return Expr(e);
        if (e is StringLiteral s && Tds.TryDate(s.Value, out var d)) return Lit(Tds.DateText(ot.Name == "date" ? d.Date : d));
        if (e is not StringLiteral && TypeOf(e)?.IsString == true) return $"tsql_convert({Lit(ot.ToString())}, {Expr(e)}, NULL, '')";
        return Expr(e);
    }

    // ---------- queries ----------

    public List<(string name, SqlType type)> Elements;   // of the outermost query, for result metadata

    public string Select(SelectStatement s)
    {
        var sb = new StringBuilder();
        if (s.WithCtesAndXmlNamespaces != null) sb.Append(Ctes(s.WithCtesAndXmlNamespaces));
        sb.Append(Query(s.QueryExpression, true));
        return sb.ToString();
    }

    readonly Dictionary<string, Dictionary<string, SqlType>> _ctes = new(StringComparer.OrdinalIgnoreCase);

    public string Ctes(WithCtesAndXmlNamespaces w) =>
        "WITH " + string.Join(", ", w.CommonTableExpressions.Select(c =>
        {
            string sql = Q(c.ExpressionName.Value) + (c.Columns.Count > 0 ? " (" + string.Join(", ", c.Columns.Select(x => Q(x.Value))) + ")" : "") + " AS (" + Query(c.QueryExpression) + ")";
            var cols = QueryColumns(c.QueryExpression);
            if (c.Columns.Count == cols.Count && c.Columns.Count > 0)
                cols = c.Columns.Select((x, i) => (x.Value, cols.Values.ElementAt(i))).ToDictionary(p => p.Item1, p => p.Item2, StringComparer.OrdinalIgnoreCase);
            _ctes[c.ExpressionName.Value] = cols;
            return sql;
        })) + " ";

    public string Query(QueryExpression q, bool outer = false)
    {
        switch (q)
        {
            case QuerySpecification qs: return Spec(qs, outer);
            case QueryParenthesisExpression p: return "SELECT * FROM (" + Query(p.QueryExpression, outer) + ")";
            case BinaryQueryExpression b:
            {
                string op = b.BinaryQueryExpressionType switch
                {
                    BinaryQueryExpressionType.Union => b.All ? " UNION ALL " : " UNION ",
                    BinaryQueryExpressionType.Except => " EXCEPT ",
                    _ => " INTERSECT ",
                };
                string first = Member(b.FirstQueryExpression, outer);
                var firstElements = Elements;
                string second = Member(b.SecondQueryExpression, outer);
                // each result column has the type that holds the values of both queries
                if (outer) Elements = firstElements == null || Elements == null || Elements.Count != firstElements.Count ? firstElements
                    : firstElements.Zip(Elements, (f, s) => (f.name, Wider(f.type, s.type))).ToList();
                string sql = first + op + second;
                if (b.OrderByClause != null) sql += " " + OrderByUnion(b);
                return sql;
            }
        }
        throw Unsupported(q);
    }

    // ORDER BY of a UNION may only name result columns in SQLite.
    string OrderByUnion(BinaryQueryExpression b) => "ORDER BY " + string.Join(", ", b.OrderByClause.OrderByElements.Select(x =>
        (x.Expression is ColumnReferenceExpression c && c.MultiPartIdentifier != null ? Q(c.MultiPartIdentifier.Identifiers[^1].Value) : Expr(x.Expression))
        + (x.SortOrder == SortOrder.Descending ? " DESC" : "")));

    string Member(QueryExpression q, bool outer)
    {
        string s = Query(q, outer);
        return q is QuerySpecification qs && (qs.TopRowFilter != null || qs.OrderByClause != null) ? "SELECT * FROM (" + s + ")" : s;
    }

    string Spec(QuerySpecification qs, bool outer)
    {
        PushScope(qs.FromClause);
        try
        {
            var elems = new List<string>();
            var info = new List<(string, SqlType)>();
            foreach (var e in qs.SelectElements)
            {
                switch (e)
                {
                    case SelectScalarExpression s:
                    {
                        string alias = s.ColumnName?.Value;
                        elems.Add(Expr(s.Expression) + (alias != null ? " AS " + Q(alias) : ""));
                        info.Add((alias ?? (s.Expression as ColumnReferenceExpression)?.MultiPartIdentifier?.Identifiers[^1].Value ?? "", TypeOf(s.Expression)));
                        break;
                    }
                    case SelectStarExpression st:
                    {
                        elems.Add(st.Qualifier == null ? "*" : Q(st.Qualifier.Identifiers[^1].Value) + ".*");
                        // the columns of the tables in FROM, in order, when all of them are known
                        string qual = st.Qualifier?.Identifiers[^1].Value;
                        var tables = _scopes[^1].Where(x => qual == null || qual.Equals(x.alias, StringComparison.OrdinalIgnoreCase)).ToList();
                        if (tables.Count == 0 || tables.Any(x => x.cols == null || x.cols.Count == 0 || x.cols.Values.Any(v => v == null))) { info = null; break; }
                        foreach (var x in tables) foreach (var kv in x.cols) info.Add((kv.Key, kv.Value));
                        continue;
                    }
                    case SelectSetVariable sv:
                        elems.Add(Expr(sv.Expression) + " AS " + Q(sv.Variable.Name));
                        info?.Add((sv.Variable.Name, TypeOf(sv.Expression)));
                        break;
                    default: throw Unsupported(e);
                }
                if (info == null) break;
            }
            if (info == null)
            {
                elems.Clear();
                foreach (var e in qs.SelectElements)
                    elems.Add(e is SelectStarExpression st ? (st.Qualifier == null ? "*" : Q(st.Qualifier.Identifiers[^1].Value) + ".*")
                        : Expr(((SelectScalarExpression)e).Expression) + (((SelectScalarExpression)e).ColumnName != null ? " AS " + Q(((SelectScalarExpression)e).ColumnName.Value) : ""));
            }
            if (outer) Elements = info;
            var sb = new StringBuilder("SELECT ");
            if (qs.UniqueRowFilter == UniqueRowFilter.Distinct) sb.Append("DISTINCT ");
            bool xml = qs.ForClause is XmlForClause;
            if (xml)
            {
                // FOR XML PATH('x') / RAW('x'): each row becomes text, and the rows are joined.
                var opts = ((XmlForClause)qs.ForClause).Options;
                var mode = opts.FirstOrDefault(o => o.OptionKind is XmlForClauseOptions.Raw or XmlForClauseOptions.Path);
                string elem = mode?.Value?.Value ?? "row";
                var items = qs.SelectElements.OfType<SelectScalarExpression>().Select(s =>
                    (name: s.ColumnName?.Value ?? (s.Expression as ColumnReferenceExpression)?.MultiPartIdentifier.Identifiers[^1].Value, sql: $"tsql_xml({Expr(s.Expression)})")).ToList();
                string row;
                if (mode?.OptionKind == XmlForClauseOptions.Raw)
                    row = $"'<{elem}' || " + string.Join(" || ", items.Select(i => $"ifnull(' {i.name}=\"' || {i.sql} || '\"', '')")) + " || '/>'";
                else
                {
                    row = string.Join(" || ", items.Select(i => i.name != null ? $"ifnull('<{i.name}>' || {i.sql} || '</{i.name}>', '')" : $"ifnull({i.sql}, '')"));
                    if (elem != "") row = $"'<{elem}>' || {row} || '</{elem}>'";
                }
                sb.Append(row + " AS v");
            }
            else sb.Append(string.Join(", ", elems));
            if (qs.FromClause != null) sb.Append(" FROM ").Append(string.Join(", ", qs.FromClause.TableReferences.Select(Table)));
            if (qs.WhereClause != null) sb.Append(" WHERE ").Append(Bool(qs.WhereClause.SearchCondition));
            if (qs.GroupByClause != null)
                sb.Append(" GROUP BY ").Append(string.Join(", ", qs.GroupByClause.GroupingSpecifications.Select(g =>
                    g is ExpressionGroupingSpecification eg ? Expr(eg.Expression) : throw Unsupported(g))));
            if (qs.HavingClause != null) sb.Append(" HAVING ").Append(Bool(qs.HavingClause.SearchCondition));
            if (qs.OrderByClause != null) sb.Append(' ').Append(OrderBy(qs.OrderByClause));
            if (qs.TopRowFilter != null && !qs.TopRowFilter.Percent) sb.Append(" LIMIT ").Append(Expr(qs.TopRowFilter.Expression));
            if (xml) return "SELECT group_concat(v, '') FROM (" + sb + ")";
            return sb.ToString();
        }
        finally { PopScope(); }
    }

    public string Table(TableReference t)
    {
        switch (t)
        {
            case NamedTableReference n: return TableName(n.SchemaObject) + (n.Alias != null ? " AS " + Q(n.Alias.Value) : "");
            case VariableTableReference v: return "temp." + Q(TableVar(v.Variable.Name)) + (v.Alias != null ? " AS " + Q(v.Alias.Value) : " AS " + Q(v.Variable.Name));
            case QueryDerivedTable d:
                return "(" + Query(d.QueryExpression) + ")" + (d.Alias != null ? " AS " + Q(d.Alias.Value) : "");
            case QualifiedJoin j:
            {
                string kind = j.QualifiedJoinType switch
                {
                    QualifiedJoinType.Inner => " INNER JOIN ", QualifiedJoinType.LeftOuter => " LEFT JOIN ",
                    QualifiedJoinType.RightOuter => " RIGHT JOIN ", _ => " FULL JOIN ",
                };
                return Table(j.FirstTableReference) + kind + Table(j.SecondTableReference) + " ON " + Bool(j.SearchCondition);
            }
            case UnqualifiedJoin u when u.UnqualifiedJoinType == UnqualifiedJoinType.OuterApply && u.SecondTableReference is QueryDerivedTable:
                return Table(u.FirstTableReference);   // its columns are read through subqueries, see Expr
            case UnqualifiedJoin u when u.UnqualifiedJoinType == UnqualifiedJoinType.CrossJoin:
                return Table(u.FirstTableReference) + " CROSS JOIN " + Table(u.SecondTableReference);
            case JoinParenthesisTableReference p: return "(" + Table(p.Join) + ")";
        }
        throw Unsupported(t);
    }
}
