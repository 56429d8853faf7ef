// Stand-in for DevExpress reports (not served here): a small evaluator for the expressions the program's
// reports bind, filter and calculate with: [Field], ?parameter, literals, + - * / %, comparisons, And/Or/Not,
// Iif, IsNull, string and date functions, FormatString, and Sum/Count/Avg/Min/Max (also sumSum()...)
// over the rows of the band's summary.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace DevExpress.XtraReports.UI
{
    internal static class Expression
    {
        delegate object Node(ReportEngine.RowContext ctx);
        static readonly Dictionary<string, Node> Cache = new Dictionary<string, Node>();

        public static object Evaluate(string text, ReportEngine.RowContext ctx)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            if (!Cache.TryGetValue(text, out var node)) Cache[text] = node = new Parser(text).ParseAll();
            return node(ctx);
        }

        // What a bad expression or a value of the wrong kind throws; the control then shows nothing.
        public static bool IsEvaluationError(Exception ex) => ex is FormatException || ex is InvalidCastException || ex is ArgumentException || ex is InvalidOperationException || ex is OverflowException || ex is IndexOutOfRangeException || ex is DivideByZeroException;

        public static bool HasAggregate(string text) => text != null && System.Text.RegularExpressions.Regex.IsMatch(text, @"\b(sum[A-Z]\w*|Sum|Count|Avg|Min|Max)\s*\(", System.Text.RegularExpressions.RegexOptions.IgnoreCase);

        public static bool Truth(object v)
        {
            if (v == null || v is DBNull) return false;
            if (v is bool b) return b;
            if (v is string s) return bool.TryParse(s, out var r) ? r : s.Length > 0;
            var n = ToNumber(v);
            return n.HasValue ? n.Value != 0 : true;
        }

        public static decimal? ToNumber(object v)
        {
            switch (v)
            {
                case null: case DBNull _: return null;
                case bool b: return b ? 1 : 0;
                case string s: return decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, out var d) ? d : (decimal?)null;
                case DateTime _: case TimeSpan _: case char _: return null;
                case IConvertible c:
                    try { return c.ToDecimal(CultureInfo.InvariantCulture); } catch (OverflowException) { return null; }
                default: return null;
            }
        }

        static bool IsNumber(object v) => v is byte || v is sbyte || v is short || v is ushort || v is int || v is uint || v is long || v is ulong || v is float || v is double || v is decimal;

        public static int Compare(object a, object b)
        {
            bool an = a == null || a is DBNull, bn = b == null || b is DBNull;
            if (an || bn) return an && bn ? 0 : an ? -1 : 1;
            if (IsNumber(a) && IsNumber(b)) return ToNumber(a).GetValueOrDefault().CompareTo(ToNumber(b).GetValueOrDefault());
            if (a is DateTime da && b is DateTime db) return da.CompareTo(db);
            if (a is bool ba && b is bool bb) return ba.CompareTo(bb);
            if (IsNumber(a) || IsNumber(b)) { var x = ToNumber(a); var y = ToNumber(b); if (x.HasValue && y.HasValue) return x.Value.CompareTo(y.Value); }
            return string.Compare(Convert.ToString(a, CultureInfo.CurrentCulture), Convert.ToString(b, CultureInfo.CurrentCulture), StringComparison.CurrentCulture);
        }

        static string Str(object v) => v == null || v is DBNull ? "" : Convert.ToString(v, CultureInfo.CurrentCulture);
        static bool Null(object v) => v == null || v is DBNull;

        static object Arith(char op, object a, object b)
        {
            if (op == '+' && (a is string || b is string)) return Str(a) + Str(b);
            if (Null(a) || Null(b)) return null;
            if (a is DateTime d && b is TimeSpan t) return op == '+' ? d + t : d - t;
            if (a is DateTime d1 && b is DateTime d2 && op == '-') return d1 - d2;
            if (a is double || a is float || b is double || b is float)
            {
                double x = Convert.ToDouble(a, CultureInfo.InvariantCulture), y = Convert.ToDouble(b, CultureInfo.InvariantCulture);
                switch (op) { case '+': return x + y; case '-': return x - y; case '*': return x * y; case '/': return x / y; default: return x % y; }
            }
            decimal m = ToNumber(a) ?? throw new InvalidCastException("Not a number: " + a), n = ToNumber(b) ?? throw new InvalidCastException("Not a number: " + b);
            switch (op) { case '+': return m + n; case '-': return m - n; case '*': return m * n; case '/': return m / n; default: return m % n; }
        }

        static object Function(string name, List<Node> args, ReportEngine.RowContext ctx)
        {
            object A(int i) => i < args.Count ? args[i](ctx) : null;
            string lower = name.ToLowerInvariant();
            // aggregates run the argument over the rows of the summary
            string agg = lower.StartsWith("sum") && lower.Length > 3 ? lower.Substring(3) : args.Count <= 1 && (lower == "sum" || lower == "count" || lower == "avg" || lower == "min" || lower == "max") ? lower : null;
            if (agg != null && Enum.GetNames(typeof(SummaryFunc)).FirstOrDefault(f => f.ToLowerInvariant() == agg) is string func)
            {
                var running = ctx.SummaryRunning ?? (ctx.Kind == BandKind.GroupHeader || ctx.Kind == BandKind.GroupFooter ? SummaryRunning.Group : ctx.Kind == BandKind.PageHeader || ctx.Kind == BandKind.PageFooter ? SummaryRunning.Page : SummaryRunning.Report);
                Func<ReportEngine.RowContext, object> value = r => args.Count > 0 ? args[0](r) : 1;
                var scope = ctx.Scope(running).ToList();
                return ReportEngine.Aggregate((SummaryFunc)Enum.Parse(typeof(SummaryFunc), func), scope.Select(value).ToList(), ctx, value, false);
            }
            switch (lower)
            {
                case "iif":
                    for (int i = 0; i + 1 < args.Count; i += 2) if (Truth(args[i](ctx))) return args[i + 1](ctx);
                    return args.Count % 2 == 1 ? args[args.Count - 1](ctx) : null;
                case "isnull": return args.Count == 1 ? (object)Null(A(0)) : Null(A(0)) ? A(1) : A(0);
                case "isnullorempty": return Null(A(0)) || Str(A(0)).Length == 0;
                case "tostr": return Str(A(0));
                case "concat": return string.Concat(args.Select(a => Str(a(ctx))));
                case "upper": return Str(A(0)).ToUpper();
                case "lower": return Str(A(0)).ToLower();
                case "trim": return Str(A(0)).Trim();
                case "len": return Str(A(0)).Length;
                case "substring": { var s = Str(A(0)); int st = Math.Min(s.Length, Convert.ToInt32(A(1))); return args.Count > 2 ? s.Substring(st, Math.Min(s.Length - st, Convert.ToInt32(A(2)))) : s.Substring(st); }
                case "replace": return Str(A(0)).Replace(Str(A(1)), Str(A(2)));
                case "chr": case "char": return ((char)Convert.ToInt32(A(0))).ToString();
                case "charindex": return args.Count > 2 ? Str(A(1)).IndexOf(Str(A(0)), Convert.ToInt32(A(2)), StringComparison.Ordinal) : Str(A(1)).IndexOf(Str(A(0)), StringComparison.Ordinal);
                case "padleft": return Str(A(0)).PadLeft(Convert.ToInt32(A(1)), args.Count > 2 ? Str(A(2)).FirstOrDefault() : ' ');
                case "padright": return Str(A(0)).PadRight(Convert.ToInt32(A(1)), args.Count > 2 ? Str(A(2)).FirstOrDefault() : ' ');
                case "contains": return Str(A(0)).Contains(Str(A(1)));
                case "startswith": return Str(A(0)).StartsWith(Str(A(1)), StringComparison.Ordinal);
                case "endswith": return Str(A(0)).EndsWith(Str(A(1)), StringComparison.Ordinal);
                case "formatstring": return string.Format(CultureInfo.CurrentCulture, Str(A(0)), args.Skip(1).Select(a => a(ctx)).ToArray());
                case "format": return ReportEngine.Format(A(0), Str(A(1)), null);
                case "now": return DateTime.Now;
                case "today": case "localdatetimetoday": return DateTime.Today;
                case "getyear": return Convert.ToDateTime(A(0)).Year;
                case "getmonth": return Convert.ToDateTime(A(0)).Month;
                case "getday": return Convert.ToDateTime(A(0)).Day;
                case "getdate": return Convert.ToDateTime(A(0)).Date;
                case "adddays": return Convert.ToDateTime(A(0)).AddDays(Convert.ToDouble(A(1)));
                case "addmonths": return Convert.ToDateTime(A(0)).AddMonths(Convert.ToInt32(A(1)));
                case "abs": return Null(A(0)) ? null : (object)Math.Abs(ToNumber(A(0)).Value);
                case "round": return Null(A(0)) ? null : (object)Math.Round(ToNumber(A(0)).Value, args.Count > 1 ? Convert.ToInt32(A(1)) : 0, MidpointRounding.AwayFromZero);
                case "floor": return Math.Floor(ToNumber(A(0)) ?? 0);
                case "ceiling": return Math.Ceiling(ToNumber(A(0)) ?? 0);
                case "max": return Compare(A(0), A(1)) >= 0 ? A(0) : A(1);
                case "min": return Compare(A(0), A(1)) <= 0 ? A(0) : A(1);
                case "toint": return Convert.ToInt32(ToNumber(A(0)) ?? 0);
                case "tolong": return Convert.ToInt64(ToNumber(A(0)) ?? 0);
                case "todouble": case "tofloat": return Convert.ToDouble(ToNumber(A(0)) ?? 0);
                case "todecimal": return ToNumber(A(0)) ?? 0;
                default: throw new FormatException("Unknown function " + name);
            }
        }

        class Parser
        {
            readonly string s; int p;
            public Parser(string text) { s = text; }

            public Node ParseAll() { var n = Or(); Skip(); if (p < s.Length) throw new FormatException("Unexpected '" + s.Substring(p) + "'"); return n; }

            void Skip() { while (p < s.Length && char.IsWhiteSpace(s[p])) p++; }
            bool Sym(string t) { Skip(); if (string.Compare(s, p, t, 0, t.Length, StringComparison.Ordinal) == 0) { p += t.Length; return true; } return false; }
            bool Word(string w)
            {
                Skip();
                if (p + w.Length <= s.Length && string.Compare(s, p, w, 0, w.Length, StringComparison.OrdinalIgnoreCase) == 0 && (p + w.Length == s.Length || !char.IsLetterOrDigit(s[p + w.Length]) && s[p + w.Length] != '_')) { p += w.Length; return true; }
                return false;
            }

            Node Or() { var l = And(); while (Word("or") || Sym("||")) { var a = l; var b = And(); l = c => Truth(a(c)) || Truth(b(c)); } return l; }
            Node And() { var l = Not(); while (Word("and") || Sym("&&")) { var a = l; var b = Not(); l = c => Truth(a(c)) && Truth(b(c)); } return l; }
            Node Not() { if (Word("not") || (Peek('!') && !PeekAt(1, '='))) { if (s[p] == '!') p++; var a = Not(); return c => !Truth(a(c)); } return Cmp(); }
            bool Peek(char ch) { Skip(); return p < s.Length && s[p] == ch; }
            bool PeekAt(int k, char ch) => p + k < s.Length && s[p + k] == ch;

            Node Cmp()
            {
                var l = Add();
                if (Word("is")) { bool not = Word("not"); if (!Word("null")) throw new FormatException("Expected Null"); return c => Null(l(c)) != not; }
                if (Word("like")) { var r = Add(); return c => System.Text.RegularExpressions.Regex.IsMatch(Str(l(c)), "^" + System.Text.RegularExpressions.Regex.Escape(Str(r(c))).Replace("%", ".*").Replace("_", ".") + "$", System.Text.RegularExpressions.RegexOptions.IgnoreCase); }
                foreach (var op in new[] { "==", "<>", "!=", "<=", ">=", "=", "<", ">" })
                    if (Sym(op))
                    {
                        var r = Add();
                        switch (op)
                        {
                            case "=": case "==": return c => Compare(l(c), r(c)) == 0;
                            case "<>": case "!=": return c => Compare(l(c), r(c)) != 0;
                            case "<": return c => !Null(l(c)) && !Null(r(c)) && Compare(l(c), r(c)) < 0;
                            case ">": return c => !Null(l(c)) && !Null(r(c)) && Compare(l(c), r(c)) > 0;
                            case "<=": return c => !Null(l(c)) && !Null(r(c)) && Compare(l(c), r(c)) <= 0;
                            default: return c => !Null(l(c)) && !Null(r(c)) && Compare(l(c), r(c)) >= 0;
                        }
                    }
                return l;
            }

            Node Add()
            {
                var l = Mul();
                while (true)
                {
                    Skip();
                    if (p < s.Length && (s[p] == '+' || s[p] == '-')) { char op = s[p++]; var a = l; var b = Mul(); l = c => Arith(op, a(c), b(c)); }
                    else return l;
                }
            }

            Node Mul()
            {
                var l = Unary();
                while (true)
                {
                    Skip();
                    if (p < s.Length && (s[p] == '*' || s[p] == '/' || s[p] == '%')) { char op = s[p++]; var a = l; var b = Unary(); l = c => Arith(op, a(c), b(c)); }
                    else return l;
                }
            }

            Node Unary()
            {
                if (Sym("-")) { var a = Unary(); return c => Null(a(c)) ? null : Arith('-', 0m, a(c)); }
                if (Sym("+")) return Unary();
                return Primary();
            }

            Node Primary()
            {
                Skip();
                if (p >= s.Length) throw new FormatException("Unexpected end of expression");
                char ch = s[p];
                if (ch == '(') { p++; var n = Or(); if (!Sym(")")) throw new FormatException("Expected )"); return n; }
                if (ch == '\'')
                {
                    var sb = new StringBuilder(); p++;
                    while (true)
                    {
                        if (p >= s.Length) throw new FormatException("Unclosed string");
                        if (s[p] == '\'') { if (PeekAt(1, '\'')) { sb.Append('\''); p += 2; continue; } p++; break; }
                        sb.Append(s[p++]);
                    }
                    string v = sb.ToString(); return c => v;
                }
                if (ch == '#')
                {
                    int end = s.IndexOf('#', p + 1); if (end < 0) throw new FormatException("Unclosed date");
                    var d = DateTime.Parse(s.Substring(p + 1, end - p - 1), CultureInfo.InvariantCulture); p = end + 1; return c => d;
                }
                if (ch == '[')
                {
                    int end = s.IndexOf(']', p); if (end < 0) throw new FormatException("Unclosed [");
                    string name = s.Substring(p + 1, end - p - 1); p = end + 1;
                    return c => c.Field(name);
                }
                if (ch == '?')
                {
                    p++; string name = Ident();
                    return c => c.Engine == null ? null : c.Field("Parameters." + name);
                }
                if (char.IsDigit(ch) || ch == '.')
                {
                    int st = p; while (p < s.Length && (char.IsDigit(s[p]) || s[p] == '.')) p++;
                    string num = s.Substring(st, p - st);
                    // A literal with a point always becomes a decimal here, and an m, d or f
                    // suffix is skipped without changing its type, whereas the DevExpress criteria
                    // language reads a real literal without a suffix as a double and uses the
                    // suffix to pick decimal or float.
                    if (p < s.Length && "mMdDfF".IndexOf(s[p]) >= 0) p++;
                    object v = num.Contains(".") ? (object)decimal.Parse(num, CultureInfo.InvariantCulture) : long.TryParse(num, out var l) ? (l >= int.MinValue && l <= int.MaxValue ? (object)(int)l : l) : decimal.Parse(num, CultureInfo.InvariantCulture);
                    return c => v;
                }
                if (char.IsLetter(ch) || ch == '_')
                {
                    string id = Ident();
                    switch (id.ToLowerInvariant()) { case "true": return c => true; case "false": return c => false; case "null": return c => null; }
                    if (Sym("("))
                    {
                        var args = new List<Node>();
                        if (!Sym(")")) { do args.Add(Or()); while (Sym(",")); if (!Sym(")")) throw new FormatException("Expected )"); }
                        return c => Function(id, args, c);
                    }
                    return c => c.Field(id);  // a bare name stands for a field
                }
                throw new FormatException("Unexpected '" + ch + "'");
            }

            string Ident()
            {
                int st = p; while (p < s.Length && (char.IsLetterOrDigit(s[p]) || s[p] == '_' || s[p] == '.')) p++;
                if (p == st) throw new FormatException("Expected a name");
                return s.Substring(st, p - st);
            }
        }
    }
}
