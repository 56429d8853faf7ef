// Stand-in for OLE DB / Access: turns the Access SQL that the program sends into SQL that SQLite runs.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;

namespace OleDb
{
    /// <summary>
    /// Rewrites the Access SQL the program uses: ? and @name markers become positional ? markers
    /// (OLE DB binds by position, not by name); #date# literals and Now become DateTime values bound
    /// in their place; TOP n becomes LIMIT n; &amp; becomes ||; @@IDENTITY becomes last_insert_rowid();
    /// IsNull(x) becomes ((x) IS NULL); Year(x) and Month(x) read the stored date.
    /// Quoted strings and [names] are copied as they are; IIf runs as SQLite's own iif.
    /// </summary>
    internal static class AccessSql
    {
        /// <summary>What is bound at one ? of the result: a caller's parameter (by position) or a value of the SQL text.</summary>
        internal sealed class Binding
        {
            public int Parameter = -1;
            public object Value;
        }

        private sealed class Level
        {
            public string Close = ")";
            public string Limit;
        }

        internal static string Translate(string sql, List<Binding> bindings)
        {
            var sb = new StringBuilder(sql.Length + 16);
            var root = new Level { Close = string.Empty };
            var levels = new Stack<Level>();
            levels.Push(root);
            int next = 0;
            int i = 0;
            int n = sql.Length;
            while (i < n)
            {
                char c = sql[i];
                if (c == '\'' || c == '"' || c == '[')
                {
                    int j = QuotedEnd(sql, i);
                    sb.Append(sql, i, j - i);
                    i = j;
                }
                else if (c == '#')
                {
                    int j = sql.IndexOf('#', i + 1);
                    DateTime date;
                    if (j > i && DateTime.TryParse(sql.Substring(i + 1, j - i - 1), CultureInfo.InvariantCulture, DateTimeStyles.None, out date))
                    {
                        Bind(sb, bindings, -1, date);
                        i = j + 1;
                    }
                    else
                    {
                        sb.Append(c);
                        i++;
                    }
                }
                else if (c == '?')
                {
                    Bind(sb, bindings, next++, null);
                    i++;
                }
                else if (c == '@' && string.Compare(sql, i, "@@identity", 0, 10, StringComparison.OrdinalIgnoreCase) == 0 && WordEnd(sql, i + 2) == i + 10)
                {
                    sb.Append("last_insert_rowid()");
                    i += 10;
                }
                else if (c == '@' && WordEnd(sql, i + 1) > i + 1)
                {
                    Bind(sb, bindings, next++, null);
                    i = WordEnd(sql, i + 1);
                }
                else if (c == '&')
                {
                    // Access & treats Null as an empty string, so Null & 'a' gives 'a'. SQLite ||
                    // gives NULL when either side is NULL.
                    sb.Append("||");
                    i++;
                }
                else if (c == '(')
                {
                    levels.Push(new Level());
                    sb.Append(c);
                    i++;
                }
                else if (c == ')' && levels.Count > 1)
                {
                    Close(sb, levels.Pop());
                    i++;
                }
                else if (c == ';' && levels.Count == 1)
                {
                    Close(sb, root);
                    root.Limit = null;
                    sb.Append(c);
                    i++;
                }
                else if (char.IsLetter(c) || c == '_')
                {
                    int j = WordEnd(sql, i);
                    string word = sql.Substring(i, j - i);
                    int k = SkipSpace(sql, j);
                    bool call = k < n && sql[k] == '(';
                    int digits = WordEnd(sql, k);
                    if (Is(word, "TOP") && k > j && k < n && char.IsDigit(sql[k]))
                    {
                        // Access TOP n also returns the rows tied with the last one in the ORDER
                        // BY. LIMIT n cuts at exactly n rows.
                        levels.Peek().Limit = sql.Substring(k, digits - k);
                        i = digits;
                    }
                    else if (Is(word, "Now"))
                    {
                        Bind(sb, bindings, -1, DateTime.Now);
                        int close = call ? SkipSpace(sql, k + 1) : -1;
                        i = close >= 0 && close < n && sql[close] == ')' ? close + 1 : j;
                    }
                    else if (call && Is(word, "IsNull"))
                    {
                        // Access IsNull gives True as -1, while the SQLite IS NULL test gives 1.
                        levels.Push(new Level { Close = ") IS NULL)" });
                        sb.Append("((");
                        i = k + 1;
                    }
                    else if (call && (Is(word, "Year") || Is(word, "Month")))
                    {
                        levels.Push(new Level { Close = ") AS INTEGER)" });
                        sb.Append(Is(word, "Year") ? "CAST(strftime('%Y', " : "CAST(strftime('%m', ");
                        i = k + 1;
                    }
                    else
                    {
                        sb.Append(word);
                        i = j;
                    }
                }
                else
                {
                    sb.Append(c);
                    i++;
                }
            }
            Close(sb, root);
            return sb.ToString();
        }

        private static void Bind(StringBuilder sb, List<Binding> bindings, int parameter, object value)
        {
            sb.Append('?');
            bindings.Add(new Binding { Parameter = parameter, Value = value });
        }

        private static void Close(StringBuilder sb, Level level)
        {
            if (level.Limit != null)
                sb.Append(" LIMIT ").Append(level.Limit);
            sb.Append(level.Close);
        }

        private static bool Is(string word, string name)
        {
            return string.Equals(word, name, StringComparison.OrdinalIgnoreCase);
        }

        private static int QuotedEnd(string sql, int i)
        {
            char end = sql[i] == '[' ? ']' : sql[i];
            for (int j = i + 1; j < sql.Length; j++)
            {
                if (sql[j] != end)
                    continue;
                if (end != ']' && j + 1 < sql.Length && sql[j + 1] == end)
                {
                    j++;
                    continue;
                }
                return j + 1;
            }
            return sql.Length;
        }

        private static int WordEnd(string sql, int i)
        {
            while (i < sql.Length && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_'))
                i++;
            return i;
        }

        private static int SkipSpace(string sql, int i)
        {
            while (i < sql.Length && char.IsWhiteSpace(sql[i]))
                i++;
            return i;
        }
    }
}
