// Part of the SQL Server stand-in: splits a T-SQL batch into statements and rewrites each into
// MariaDB's dialect: [names], "names", N'..', TOP n, select-list aliases (name = expr), ISNULL, GETDATE, LEN, CHARINDEX, CONVERT/CAST,
// DATEADD/DATEDIFF/DATEPART/DATENAME, SCOPE_IDENTITY/@@IDENTITY, dbo., table hints, DECLARE,
// BEGIN/COMMIT/ROLLBACK TRAN, day-first date strings under SET DATEFORMAT dmy, and 'True'/'False'
// written against a bit column.
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn;

public enum TK { Ws, Word, QIdent, Str, Num, Var, Op }

public sealed class Tok
{
    public TK Kind; public string Text;
    public Tok(TK k, string t) { Kind = k; Text = t; }
    public bool Is(string word) => (Kind == TK.Word || Kind == TK.Op) && Text.Equals(word, StringComparison.OrdinalIgnoreCase);
    public override string ToString() => Text;
}

public static class TSql
{
    // ---- tokens --------------------------------------------------------------------------------
    public static List<Tok> Tokenize(string s)
    {
        var t = new List<Tok>();
        int i = 0, n = s.Length;
        while (i < n)
        {
            char c = s[i];
            int st = i;
            if (char.IsWhiteSpace(c)) { while (i < n && char.IsWhiteSpace(s[i])) i++; t.Add(new Tok(TK.Ws, " ")); }
            else if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; t.Add(new Tok(TK.Ws, " ")); }
            else if (c == '/' && i + 1 < n && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? n : e + 2; t.Add(new Tok(TK.Ws, " ")); }
            else if (c == '[' || c == '"' || c == '`')
            {
                char close = c == '[' ? ']' : c; var sb = new StringBuilder(); i++;
                while (i < n) { if (s[i] == close) { if (i + 1 < n && s[i + 1] == close) { sb.Append(close); i += 2; continue; } i++; break; } sb.Append(s[i++]); }
                t.Add(new Tok(TK.QIdent, sb.ToString()));
            }
            else if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < n && s[i + 1] == '\''))
            {
                if (c != '\'') i++;
                var sb = new StringBuilder(); i++;
                while (i < n) { if (s[i] == '\'') { if (i + 1 < n && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; } sb.Append(s[i++]); }
                t.Add(new Tok(TK.Str, sb.ToString()));
            }
            else if (c == '@') { i++; while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '@' || s[i] == '#' || s[i] == '$')) i++; t.Add(new Tok(TK.Var, s[st..i])); }
            else if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
            {
                if (c == '0' && i + 1 < n && (s[i + 1] == 'x' || s[i + 1] == 'X')) { i += 2; while (i < n && Uri.IsHexDigit(s[i])) i++; }
                else { while (i < n && (char.IsDigit(s[i]) || s[i] == '.')) i++; if (i < n && (s[i] == 'e' || s[i] == 'E') && i + 1 < n && (char.IsDigit(s[i + 1]) || s[i + 1] == '-' || s[i + 1] == '+')) { i += 2; while (i < n && char.IsDigit(s[i])) i++; } }
                t.Add(new Tok(TK.Num, s[st..i]));
            }
            else if (char.IsLetter(c) || c == '_' || c == '#') { while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '#' || s[i] == '$')) i++; t.Add(new Tok(TK.Word, s[st..i])); }
            else
            {
                string two = i + 1 < n ? s.Substring(i, 2) : "";
                if (two is "<>" or "!=" or "<=" or ">=" or "!<" or "!>" or "||") { t.Add(new Tok(TK.Op, two)); i += 2; }
                else { t.Add(new Tok(TK.Op, c.ToString())); i++; }
            }
        }
        return t;
    }

    static readonly HashSet<string> Starters = new(StringComparer.OrdinalIgnoreCase)
    { "SELECT", "INSERT", "UPDATE", "DELETE", "SET", "USE", "EXEC", "EXECUTE", "DECLARE", "CREATE", "DROP", "ALTER", "TRUNCATE", "BEGIN", "COMMIT", "ROLLBACK", "PRINT" };

    /// <summary>Splits a batch into statements: at ';' and where a statement's first keyword starts at depth 0.</summary>
    public static List<List<Tok>> Split(string text)
    {
        var all = Tokenize(text);
        var res = new List<List<Tok>>();
        var cur = new List<Tok>();
        string verb = null; bool valuesSeen = false, setSeen = false; int depth = 0; Tok prev = null;
        void Close() { if (cur.Any(x => x.Kind != TK.Ws)) res.Add(cur); cur = new List<Tok>(); verb = null; valuesSeen = setSeen = false; prev = null; }
        foreach (var t in all)
        {
            if (t.Kind == TK.Op && t.Text == ";" && depth == 0) { Close(); continue; }
            if (depth == 0 && t.Kind == TK.Word && verb != null && Starters.Contains(t.Text))
            {
                string w = t.Text.ToUpperInvariant();
                bool cont = w switch
                {
                    "SELECT" => (verb == "INSERT" && !valuesSeen) || verb == "CREATE" || verb == "ALTER" || (prev != null && (prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT"))),
                    "SET" => (verb == "UPDATE" && !setSeen) || verb == "CREATE" || verb == "ALTER",
                    "INSERT" or "UPDATE" or "DELETE" => verb == "CREATE" || verb == "ALTER" || (prev != null && (prev.Is("ON") || prev.Is("FOR") || prev.Is(","))),
                    "COMMIT" or "ROLLBACK" or "BEGIN" => false,
                    _ => verb == "CREATE" || verb == "ALTER" || verb == "DROP",
                };
                if (!cont) Close();
            }
            if (t.Kind == TK.Op && t.Text == "(") depth++;
            if (t.Kind == TK.Op && t.Text == ")") depth--;
            if (t.Kind != TK.Ws)
            {
                if (verb == null) verb = t.Kind == TK.Word ? t.Text.ToUpperInvariant() : "?";
                else if (depth == 0 && t.Is("VALUES")) valuesSeen = true;
                else if (depth == 0 && t.Is("SET")) setSeen = true;
                prev = t;
            }
            cur.Add(t);
        }
        Close();
        return res;
    }

    static List<Tok> Sig(List<Tok> st) => st.Where(x => x.Kind != TK.Ws).ToList();

    public enum LocalKind { None, Handled, NoCountOn, NoCountOff, Use }

    /// <summary>Statements that only change this session's settings, handled here and not sent to MariaDB.</summary>
    public static LocalKind Local(List<Tok> st, Session s)
    {
        var t = Sig(st);
        if (t.Count == 0) return LocalKind.Handled;
        if (t[0].Is("USE") && t.Count >= 2) return LocalKind.Use;
        // PRINT sends nothing here, whereas SQL Server returns its text to the client as an
        // informational message.
        if (t[0].Is("PRINT")) return LocalKind.Handled;
        if (t[0].Is("SET") && t.Count >= 2 && t[1].Kind == TK.Word)
        {
            string opt = t[1].Text.ToUpperInvariant();
            if (opt == "DATEFORMAT" && t.Count >= 3) { s.DateFormat = t[2].Text.ToLowerInvariant(); return LocalKind.Handled; }
            if (opt == "NOCOUNT" && t.Count >= 3) return t[2].Is("ON") ? LocalKind.NoCountOn : LocalKind.NoCountOff;
            // These options are accepted and then ignored, while SQL Server applies them. For
            // example, SET FMTONLY ON still lets the statements that follow run, and SET DATEFIRST
            // leaves DATEPART's weekday counted from Sunday.
            if (opt is "ANSI_NULLS" or "QUOTED_IDENTIFIER" or "ARITHABORT" or "ANSI_WARNINGS" or "ANSI_PADDING" or "ANSI_NULL_DFLT_ON" or "CONCAT_NULL_YIELDS_NULL"
                or "XACT_ABORT" or "LANGUAGE" or "DATEFIRST" or "TEXTSIZE" or "LOCK_TIMEOUT" or "IMPLICIT_TRANSACTIONS" or "NUMERIC_ROUNDABORT" or "CURSOR_CLOSE_ON_COMMIT" or "DEADLOCK_PRIORITY" or "FMTONLY")
                return LocalKind.Handled;
        }
        return LocalKind.None;
    }

    public static string UseName(List<Tok> st) => Sig(st)[1].Text;

    public static ushort CurCmd(List<Tok> st)
    {
        var t = Sig(st);
        if (t.Count == 0) return 0;
        return t[0].Text.ToUpperInvariant() switch { "SELECT" => 0xC1, "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0 };
    }

    /// <summary>[dbo].[Name];1 -> Name</summary>
    public static string ObjectName(string name)
    {
        int semi = name.IndexOf(';'); if (semi >= 0) name = name[..semi];
        var parts = Tokenize(name).Where(x => x.Kind == TK.Word || x.Kind == TK.QIdent).ToList();
        return parts.Count == 0 ? name : parts[^1].Text;
    }

    /// <summary>A caller's @Name matches a procedure parameter Name, p_Name, _Name or in_Name (any case).</summary>
    public static bool SameParam(string given, string formal)
    {
        string g = given.TrimStart('@');
        foreach (var pre in new[] { "", "p_", "_", "in_" })
            if (formal.StartsWith(pre, StringComparison.OrdinalIgnoreCase) && formal[pre.Length..].Equals(g, StringComparison.OrdinalIgnoreCase)) return true;
        return false;
    }

    /// <summary>A parameter value as MariaDB takes it: a date string read under the session's DATEFORMAT.</summary>
    public static object ParamValue(object v, Session s) => v is string str && IsoDate(str, s.DateFormat) is string iso ? iso : v;

    // ---- dates ---------------------------------------------------------------------------------
    static readonly Regex DateRx = new(@"^\s*(\d{1,4})([/.\-])(\d{1,2})\2(\d{2,4})(?:(?:\s+|T)(\d{1,2}):(\d{2})(?::(\d{2})(?:[.:](\d{1,7}))?)?\s*([AaPp][Mm])?)?\s*$");
    static readonly Regex MonRx = new(@"^\s*(?:(\d{1,2})[\s\-]([A-Za-z]{3,9})[\s\-,]+(\d{4})|([A-Za-z]{3,9})\s+(\d{1,2}),?\s+(\d{4}))(?:\s+(\d{1,2}):(\d{2})(?::(\d{2}))?\s*([AaPp][Mm])?)?\s*$");

    /// <summary>'15/12/2026', '15.12.2026 10:30' (dmy), '12/15/2026 10:30 PM' (mdy), '2026/12/15', '15 Dec 2026' -> ISO; null when not a date.</summary>
    public static string IsoDate(string s, string dateFormat)
    {
        int y, mo, d, h = -1, mi = 0, se = 0; string frac = null, ampm = null;
        var m = DateRx.Match(s);
        if (m.Success)
        {
            string a = m.Groups[1].Value, b = m.Groups[3].Value, c = m.Groups[4].Value;
            if (a.Length >= 3) { if (c.Length > 2) return null; y = int.Parse(a); mo = int.Parse(b); d = int.Parse(c); }
            else
            {
                if (c.Length == 3) return null;
                y = int.Parse(c); if (c.Length == 2) y += y < 50 ? 2000 : 1900;
                if (dateFormat == "dmy" || dateFormat == "dym") { d = int.Parse(a); mo = int.Parse(b); }
                else if (dateFormat == "ymd" || dateFormat == "ydm") return null;
                else { mo = int.Parse(a); d = int.Parse(b); }
            }
            if (m.Groups[5].Success) { h = int.Parse(m.Groups[5].Value); mi = int.Parse(m.Groups[6].Value); se = m.Groups[7].Success ? int.Parse(m.Groups[7].Value) : 0; frac = m.Groups[8].Success ? m.Groups[8].Value : null; ampm = m.Groups[9].Success ? m.Groups[9].Value : null; }
        }
        else
        {
            m = MonRx.Match(s);
            if (!m.Success) return null;
            string mon = m.Groups[2].Success && m.Groups[2].Length > 0 ? m.Groups[2].Value : m.Groups[4].Value;
            // Month names are matched against English abbreviations only. SET LANGUAGE is ignored,
            // whereas SQL Server reads month names in the session's language.
            mo = Array.FindIndex(CultureInfo.InvariantCulture.DateTimeFormat.AbbreviatedMonthNames, x => x.Length > 0 && mon.StartsWith(x, StringComparison.OrdinalIgnoreCase)) + 1;
            if (mo == 0) return null;
            d = int.Parse(m.Groups[1].Success && m.Groups[1].Length > 0 ? m.Groups[1].Value : m.Groups[5].Value);
            y = int.Parse(m.Groups[3].Success && m.Groups[3].Length > 0 ? m.Groups[3].Value : m.Groups[6].Value);
            if (m.Groups[7].Success) { h = int.Parse(m.Groups[7].Value); mi = int.Parse(m.Groups[8].Value); se = m.Groups[9].Success ? int.Parse(m.Groups[9].Value) : 0; ampm = m.Groups[10].Success ? m.Groups[10].Value : null; }
        }
        if (ampm != null) { bool pm = char.ToUpperInvariant(ampm[0]) == 'P'; if (h == 12) h = pm ? 12 : 0; else if (pm) h += 12; }
        if (mo < 1 || mo > 12 || d < 1 || d > DateTime.DaysInMonth(Math.Clamp(y, 1, 9999), mo) || h > 23 || mi > 59 || se > 59) return null;
        string r = $"{y:0000}-{mo:00}-{d:00}";
        if (h >= 0) r += $" {h:00}:{mi:00}:{se:00}" + (frac != null ? "." + frac : "");
        return r;
    }

    // CONVERT styles -> MariaDB DATE_FORMAT / STR_TO_DATE patterns
    static readonly Dictionary<int, string> Styles = new()
    {
        [0] = "%b %e %Y %l:%i%p", [100] = "%b %e %Y %l:%i%p", [1] = "%m/%d/%y", [101] = "%m/%d/%Y", [2] = "%y.%m.%d", [102] = "%Y.%m.%d", [3] = "%d/%m/%y", [103] = "%d/%m/%Y",
        [4] = "%d.%m.%y", [104] = "%d.%m.%Y", [5] = "%d-%m-%y", [105] = "%d-%m-%Y", [6] = "%d %b %y", [106] = "%d %b %Y", [7] = "%b %d, %y", [107] = "%b %d, %Y",
        [8] = "%H:%i:%s", [108] = "%H:%i:%s", [10] = "%m-%d-%y", [110] = "%m-%d-%Y", [11] = "%y/%m/%d", [111] = "%Y/%m/%d", [12] = "%y%m%d", [112] = "%Y%m%d",
        [20] = "%Y-%m-%d %H:%i:%s", [120] = "%Y-%m-%d %H:%i:%s", [21] = "%Y-%m-%d %H:%i:%s.%f", [121] = "%Y-%m-%d %H:%i:%s.%f", [23] = "%Y-%m-%d", [126] = "%Y-%m-%dT%H:%i:%s",
        [9] = "%b %e %Y %l:%i:%s:%f%p", [109] = "%b %e %Y %l:%i:%s:%f%p", [13] = "%d %b %Y %H:%i:%s:%f", [113] = "%d %b %Y %H:%i:%s:%f", [14] = "%H:%i:%s:%f", [114] = "%H:%i:%s:%f",
    };

    // ---- rewriting -----------------------------------------------------------------------------
    sealed class Ctx
    {
        public Session S;
        public List<Tok> T;
        public Ctx(Session s, List<Tok> t) { S = s; T = t; }
    }

    public static string Rewrite(List<Tok> st, Session s)
    {
        var t = st.ToList();
        while (t.Count > 0 && t[0].Kind == TK.Ws) t.RemoveAt(0);
        var sig = Sig(t);
        if (sig.Count == 0) return "";
        // DECLARE @x type [= value] -> SET @x = value (session variables need no declaration)
        if (sig[0].Is("DECLARE"))
        {
            int eq = sig.FindIndex(x => x.Is("="));
            // A DECLARE without a value emits nothing, so the session variable keeps any value it
            // had earlier on this connection. SQL Server starts every declared variable as NULL,
            // and its variables end with the batch, while these outlive it.
            return eq > 1 && sig[1].Kind == TK.Var ? "SET " + sig[1].Text + " = " + Emit(new Ctx(s, t), t.IndexOf(sig[eq]) + 1, t.Count) : "";
        }
        // MariaDB's START TRANSACTION commits any transaction already open. So a nested BEGIN TRAN
        // commits the outer work here, where SQL Server only raises @@TRANCOUNT.
        if (sig[0].Is("BEGIN") && sig.Count >= 2 && (sig[1].Is("TRAN") || sig[1].Is("TRANSACTION"))) return "START TRANSACTION";
        if ((sig[0].Is("COMMIT") || sig[0].Is("ROLLBACK")) && sig.Count <= 3) return sig[0].Text.ToUpperInvariant();
        if (sig[0].Is("EXEC") || sig[0].Is("EXECUTE"))
        {
            // EXEC name arg, arg -> CALL name(arg, arg)
            int nameEnd = 1; while (nameEnd + 1 < sig.Count && sig[nameEnd + 1].Is(".")) nameEnd += 2;
            string name = ObjectName(string.Concat(sig.Take(nameEnd + 1).Skip(1).Select(x => x.Kind == TK.QIdent ? "[" + x.Text + "]" : x.Text)));
            int from = t.IndexOf(sig[nameEnd]) + 1;
            var args = Emit(new Ctx(s, t), from, t.Count).Trim();
            return $"CALL `{name}`({args})";
        }
        SelectAliases(t);
        return Emit(new Ctx(s, t), 0, t.Count);
    }

    static readonly HashSet<string> ListEnds = new(StringComparer.OrdinalIgnoreCase)
    { "FROM", "INTO", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "FOR", "OPTION" };

    /// <summary>A select list's T-SQL alias "name = expr" (at the top of an item) -> "expr AS name", reordering t in place.</summary>
    static void SelectAliases(List<Tok> t)
    {
        for (int s = 0; s < t.Count; s++)
        {
            if (!t[s].Is("SELECT")) continue;
            int i = Next(t, s);
            if (i < t.Count && (t[i].Is("DISTINCT") || t[i].Is("ALL"))) i = Next(t, i);
            if (i < t.Count && t[i].Is("TOP")) { i = Next(t, i); if (i < t.Count && t[i].Is("(")) i = Match(t, i); i = Next(t, i); if (i < t.Count && t[i].Is("PERCENT")) i = Next(t, i); }
            for (int start = i, depth = 0; i <= t.Count; i++)
            {
                bool end = i == t.Count || (depth == 0 && (t[i].Is(")") || (t[i].Kind == TK.Word && ListEnds.Contains(t[i].Text))));
                if (end || (depth == 0 && t[i].Is(",")))
                {
                    int a = start < t.Count && t[start].Kind == TK.Ws ? Next(t, start) : start, eq = Next(t, a);
                    if (eq < i && t[a].Kind is TK.Word or TK.QIdent or TK.Str && t[eq].Is("="))
                    {
                        var item = t.GetRange(eq + 1, i - eq - 1);
                        item.AddRange(new[] { new Tok(TK.Ws, " "), new Tok(TK.Word, "AS"), new Tok(TK.Ws, " "), t[a], new Tok(TK.Ws, " ") });
                        t.RemoveRange(a, i - a); t.InsertRange(a, item); i = a + item.Count;
                    }
                    if (end) break;
                    start = i + 1;
                }
                else if (t[i].Is("(")) depth++;
                else if (t[i].Is(")")) depth--;
            }
        }
    }

    static int Next(List<Tok> t, int i) { i++; while (i < t.Count && t[i].Kind == TK.Ws) i++; return i; }
    static int Prev(List<Tok> t, int i) { i--; while (i >= 0 && t[i].Kind == TK.Ws) i--; return i; }
    static int Match(List<Tok> t, int open)
    {
        int depth = 0;
        for (int i = open; i < t.Count; i++)
        {
            if (t[i].Is("(")) depth++;
            else if (t[i].Is(")") && --depth == 0) return i;
        }
        throw new TSqlException(102, "Incorrect syntax: unbalanced parentheses.");
    }
    /// <summary>The top-level comma-separated arguments between open and its closing parenthesis.</summary>
    static List<(int from, int to)> Args(List<Tok> t, int open, int close)
    {
        var res = new List<(int, int)>(); int depth = 0, start = open + 1;
        for (int i = open + 1; i < close; i++)
        {
            if (t[i].Is("(")) depth++; else if (t[i].Is(")")) depth--;
            else if (depth == 0 && t[i].Is(",")) { res.Add((start, i)); start = i + 1; }
        }
        if (start < close || res.Count > 0) res.Add((start, close));
        return res;
    }
    static string Plain(List<Tok> t, int from, int to) => string.Concat(t.Skip(from).Take(to - from).Select(x => x.Text)).Trim();

    static string Emit(Ctx c, int from, int to)
    {
        var t = c.T; var sb = new StringBuilder();
        // one frame per open parenthesis: its TOP count, where it starts in sb, and whether it follows IN / ANY / ALL / SOME
        var limits = new Stack<(string top, int at, bool inList)>(); limits.Push((null, 0, false));
        for (int i = from; i < to; i++)
        {
            var k = t[i];
            switch (k.Kind)
            {
                case TK.Ws: sb.Append(' '); break;
                case TK.QIdent:
                    if (k.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) && Next(t, i) < to && t[Next(t, i)].Is(".")) { i = Next(t, i); break; }
                    sb.Append('`').Append(k.Text.Replace("`", "``")).Append('`'); break;
                case TK.Num: sb.Append(k.Text); break;
                case TK.Str: sb.Append(Literal(c, i)); break;
                case TK.Var:
                    string v = k.Text.ToUpperInvariant();
                    // @@ERROR always reads 0 here, whereas SQL Server gives the number of the last
                    // statement's error.
                    sb.Append(v == "@@IDENTITY" ? "LAST_INSERT_ID()" : v == "@@ROWCOUNT" ? "ROW_COUNT()" : v == "@@VERSION" ? "VERSION()" : v == "@@ERROR" ? "0" : k.Text);
                    break;
                case TK.Op:
                    if (k.Text == "(")
                    {
                        // (NOLOCK) and other table hints
                        int n1 = Next(t, i);
                        if (n1 < to && IsHint(t[n1]) && Next(t, n1) < to && t[Next(t, n1)].Is(")")) { i = Next(t, n1); break; }
                        int pv = Prev(t, i);
                        bool inList = pv >= 0 && (t[pv].Is("IN") || t[pv].Is("ANY") || t[pv].Is("ALL") || t[pv].Is("SOME"));
                        sb.Append('('); limits.Push((null, sb.Length, inList));
                    }
                    else if (k.Text == ")")
                    {
                        var l = limits.Count > 1 ? limits.Pop() : default;
                        if (l.top != null)
                        {
                            sb.Append(" LIMIT ").Append(l.top);
                            // MariaDB takes no LIMIT in an IN (...) subquery, but does in a derived table inside it
                            if (l.inList) { sb.Insert(l.at, "SELECT * FROM ("); sb.Append(") AS `_top`"); }
                        }
                        sb.Append(')');
                    }
                    else sb.Append(k.Text);
                    break;
                case TK.Word:
                    {
                        int nx = Next(t, i);
                        string w = k.Text.ToUpperInvariant();
                        if (w == "DBO" && nx < to && t[nx].Is(".")) { i = nx; break; }
                        if (w == "WITH" && nx < to && t[nx].Is("(") && Next(t, nx) < to && IsHint(t[Next(t, nx)])) { i = Match(t, nx); break; }
                        if (w == "SELECT")
                        {
                            sb.Append(k.Text);
                            int j = nx;
                            if (j < to && (t[j].Is("DISTINCT") || t[j].Is("ALL"))) { sb.Append(' ').Append(t[j].Text); j = Next(t, j); }
                            if (j < to && t[j].Is("TOP"))
                            {
                                int a = Next(t, j); string n;
                                if (t[a].Is("(")) { int e = Match(t, a); n = Emit(c, a + 1, e).Trim(); a = e; } else n = t[a].Text;
                                if (Next(t, a) < to && t[Next(t, a)].Is("PERCENT")) a = Next(t, a);
                                var f = limits.Pop(); limits.Push((n, f.at, f.inList));
                                i = a;
                            }
                            else if (j != nx) i = Prev(t, j) >= i ? Prev(t, j) : i;
                            break;
                        }
                        if (nx < to && t[nx].Is("(")) { int close = Match(t, nx); string f = Function(c, w, nx, close); if (f != null) { sb.Append(f); i = close; break; } }
                        sb.Append(k.Text);
                        break;
                    }
            }
        }
        while (limits.Count > 0) { var l = limits.Pop(); if (l.top != null) sb.Append(" LIMIT ").Append(l.top); }
        return sb.ToString();
    }

    /// <summary>
    /// Locking hints are dropped rather than applied. UPDLOCK, HOLDLOCK, NOWAIT and the rest take
    /// no lock and change no waiting behaviour here.
    /// </summary>
    static bool IsHint(Tok k) => k.Kind == TK.Word && k.Text.ToUpperInvariant() is "NOLOCK" or "READUNCOMMITTED" or "ROWLOCK" or "UPDLOCK" or "HOLDLOCK" or "READPAST" or "TABLOCK" or "TABLOCKX" or "PAGLOCK" or "XLOCK" or "NOWAIT";

    static string Q(string s) => "'" + s.Replace("\\", "\\\\").Replace("'", "''") + "'";

    /// <summary>A string literal: a date string read under DATEFORMAT; 'True'/'False' against a bit column as 1/0.</summary>
    static string Literal(Ctx c, int i)
    {
        var t = c.T; string s = t[i].Text;
        if (s.Equals("true", StringComparison.OrdinalIgnoreCase) || s.Equals("false", StringComparison.OrdinalIgnoreCase))
        {
            string bit = s.Equals("true", StringComparison.OrdinalIgnoreCase) ? "1" : "0";
            int op = Prev(t, i);
            if (op >= 0 && (t[op].Is("=") || t[op].Is("<>") || t[op].Is("!=")))
            {
                int col = Prev(t, op);
                if (col >= 0 && (t[col].Kind == TK.Word || t[col].Kind == TK.QIdent) && c.S.BitColumns.Contains(t[col].Text)) return bit;
            }
            string insertCol = InsertColumnFor(t, i);
            if (insertCol != null && c.S.BitColumns.Contains(insertCol)) return bit;
        }
        return Q(IsoDate(s, c.S.DateFormat) ?? s);
    }

    /// <summary>For a value inside INSERT INTO t (a, b, ...) VALUES (x, y, ...): the column it goes to.</summary>
    static string InsertColumnFor(List<Tok> t, int i)
    {
        int first = Next(t, -1);
        if (first >= t.Count || !t[first].Is("INSERT")) return null;
        int values = t.FindIndex(x => x.Is("VALUES"));
        if (values < 0 || values > i) return null;
        int colsOpen = t.FindIndex(x => x.Is("("));
        if (colsOpen < 0 || colsOpen > values) return null;
        var cols = Args(t, colsOpen, Match(t, colsOpen));
        int open = Next(t, values);
        while (open < t.Count)
        {
            if (!t[open].Is("(")) return null;
            int close = Match(t, open);
            if (i > open && i < close)
            {
                var vals = Args(t, open, close);
                int idx = vals.FindIndex(a => i >= a.from && i < a.to);
                if (idx < 0 || idx >= cols.Count) return null;
                var ct = t.Skip(cols[idx].from).Take(cols[idx].to - cols[idx].from).Where(x => x.Kind != TK.Ws).ToList();
                return ct.Count == 1 ? ct[0].Text : null;
            }
            open = Next(t, close);
            if (open < t.Count && t[open].Is(",")) open = Next(t, open); else return null;
        }
        return null;
    }

    static string Unit(string part) => part.ToLowerInvariant() switch
    {
        "year" or "yy" or "yyyy" => "YEAR", "quarter" or "qq" or "q" => "QUARTER", "month" or "mm" or "m" => "MONTH",
        "dayofyear" or "dy" or "y" or "day" or "dd" or "d" or "weekday" or "dw" or "w" => "DAY", "week" or "wk" or "ww" => "WEEK",
        "hour" or "hh" => "HOUR", "minute" or "mi" or "n" => "MINUTE", "second" or "ss" or "s" => "SECOND",
        "millisecond" or "ms" => "MILLISECOND", "microsecond" or "mcs" => "MICROSECOND",
        _ => throw new TSqlException(155, $"'{part}' is not a recognized datepart option.")
    };

    /// <summary>A T-SQL function call at t[nameAt] with arguments in (open, close); null when it stays as it is.</summary>
    static string Function(Ctx c, string name, int open, int close)
    {
        var t = c.T;
        var args = Args(t, open, close);
        string A(int k) => Emit(c, args[k].from, args[k].to).Trim();
        string AllArgs() => string.Join(", ", args.Select((_, k) => A(k)));
        switch (name)
        {
            case "GETDATE": case "CURRENT_TIMESTAMP": return "NOW()";
            case "GETUTCDATE": return "UTC_TIMESTAMP()";
            case "SYSDATETIME": return "NOW(6)";
            case "SCOPE_IDENTITY": return "LAST_INSERT_ID()";
            case "NEWID": return "UUID()";
            case "ISNULL": return $"IFNULL({AllArgs()})";
            case "LEN": return $"CHAR_LENGTH(RTRIM({A(0)}))";
            case "DATALENGTH": return $"OCTET_LENGTH({A(0)})";
            case "CHARINDEX": return $"LOCATE({AllArgs()})";
            case "REPLICATE": return $"REPEAT({AllArgs()})";
            case "IIF": return $"IF({AllArgs()})";
            case "SPACE": return $"SPACE({A(0)})";
            case "IDENT_CURRENT": return $"(SELECT AUTO_INCREMENT - 1 FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = {A(0)})";
            case "DATEADD":
                {
                    string unit = Unit(Plain(t, args[0].from, args[0].to).Trim('\'', '"'));
                    string n = A(1);
                    if (unit == "MILLISECOND") { unit = "MICROSECOND"; n = $"({n}) * 1000"; }
                    return $"DATE_ADD({A(2)}, INTERVAL ({n}) {unit})";
                }
            case "DATEDIFF":
                {
                    string unit = Unit(Plain(t, args[0].from, args[0].to).Trim('\'', '"'));
                    string a = A(1), b = A(2);
                    return unit switch
                    {
                        "DAY" => $"DATEDIFF({b}, {a})",
                        "MONTH" => $"((YEAR({b}) * 12 + MONTH({b})) - (YEAR({a}) * 12 + MONTH({a})))",
                        "QUARTER" => $"((YEAR({b}) * 4 + QUARTER({b})) - (YEAR({a}) * 4 + QUARTER({a})))",
                        "YEAR" => $"(YEAR({b}) - YEAR({a}))",
                        "WEEK" => $"FLOOR((DATEDIFF({b}, {a}) + DAYOFWEEK({a}) - 1) / 7)",
                        "HOUR" => $"TIMESTAMPDIFF(HOUR, DATE_FORMAT({a}, '%Y-%m-%d %H:00:00'), DATE_FORMAT({b}, '%Y-%m-%d %H:00:00'))",
                        "MINUTE" => $"TIMESTAMPDIFF(MINUTE, DATE_FORMAT({a}, '%Y-%m-%d %H:%i:00'), DATE_FORMAT({b}, '%Y-%m-%d %H:%i:00'))",
                        _ => $"TIMESTAMPDIFF({unit}, {a}, {b})",
                    };
                }
            case "DATEPART": case "DATENAME":
                {
                    string part = Plain(t, args[0].from, args[0].to).Trim('\'', '"').ToLowerInvariant();
                    string d = A(1);
                    if (name == "DATENAME" && (part is "month" or "mm" or "m")) return $"MONTHNAME({d})";
                    if (name == "DATENAME" && (part is "weekday" or "dw" or "w")) return $"DAYNAME({d})";
                    string v = part switch
                    {
                        "weekday" or "dw" or "w" => $"DAYOFWEEK({d})",
                        "dayofyear" or "dy" or "y" => $"DAYOFYEAR({d})",
                        "week" or "wk" or "ww" => $"FLOOR((DAYOFYEAR({d}) + DAYOFWEEK(MAKEDATE(YEAR({d}), 1)) - 2) / 7) + 1",
                        _ => $"{Unit(part)}({d})",
                    };
                    if (v.StartsWith("MILLISECOND")) v = $"FLOOR(MICROSECOND({d}) / 1000)";
                    return name == "DATENAME" ? $"CAST({v} AS CHAR)" : v;
                }
            case "CAST":
                {
                    int asAt = -1, depth = 0;
                    for (int i = open + 1; i < close; i++) { if (t[i].Is("(")) depth++; else if (t[i].Is(")")) depth--; else if (depth == 0 && t[i].Is("AS")) asAt = i; }
                    if (asAt < 0) return null;
                    return Cast(Emit(c, open + 1, asAt).Trim(), t, Next(t, asAt), close);
                }
            case "CONVERT":
                {
                    if (args.Count < 2) return null;
                    string type = Plain(t, args[0].from, args[0].to).ToLowerInvariant();
                    string baseType = Regex.Match(type, @"^[a-z0-9_]+").Value;
                    int style = args.Count > 2 && int.TryParse(Plain(t, args[2].from, args[2].to), out var st) ? st : -1;
                    string expr = A(1);
                    if (style >= 0 && Styles.TryGetValue(style, out var fmt))
                    {
                        if (baseType.Contains("char") || baseType.Contains("text"))
                        {
                            var len = Regex.Match(type, @"\(\s*(\d+)\s*\)");
                            string f = $"DATE_FORMAT({expr}, {Q(fmt)})";
                            return len.Success ? $"LEFT({f}, {len.Groups[1].Value})" : f;
                        }
                        if (baseType.Contains("date") || baseType == "time")
                        {
                            var raw = t.Skip(args[1].from).Take(args[1].to - args[1].from).Where(x => x.Kind != TK.Ws).ToList();
                            string src = raw.Count == 1 && raw[0].Kind == TK.Str ? Q(raw[0].Text) : expr;
                            string f = $"STR_TO_DATE({src}, {Q(fmt)})";
                            return baseType == "date" ? $"DATE({f})" : f;
                        }
                    }
                    return Cast(expr, t, args[0].from, args[0].to);
                }
        }
        return null;
    }

    /// <summary>CAST(expr AS type) with the T-SQL type in t[from..to) mapped to MariaDB's.</summary>
    static string Cast(string expr, List<Tok> t, int from, int to)
    {
        string type = Plain(t, from, to).ToLowerInvariant().Replace(" ", "");
        string b = Regex.Match(type, @"^[a-z0-9_]+").Value;
        var args = Regex.Match(type, @"\(([^)]*)\)");
        string a = args.Success ? args.Groups[1].Value : null;
        // Every integer type casts to a 64-bit SIGNED, so a value outside the range of int,
        // smallint or tinyint raises no overflow error as it would in SQL Server. A character type
        // without a length casts with no limit, where SQL Server's CAST gives varchar and nvarchar
        // a default length of 30.
        string target = b switch
        {
            "int" or "integer" or "smallint" or "tinyint" or "bigint" => "SIGNED",
            "decimal" or "numeric" => a == null ? "DECIMAL(18,0)" : $"DECIMAL({a})",
            "money" => "DECIMAL(19,4)", "smallmoney" => "DECIMAL(10,4)",
            "float" or "real" => "DOUBLE",
            "varchar" or "nvarchar" or "char" or "nchar" or "text" or "ntext" or "sysname" => a == null || a == "max" ? "CHAR" : $"CHAR({a})",
            "date" => "DATE", "datetime" or "datetime2" or "smalldatetime" or "datetimeoffset" => "DATETIME", "time" => "TIME",
            "uniqueidentifier" => "CHAR(36)",
            "varbinary" or "binary" or "image" => "BINARY",
            "bit" => null,
            _ => throw new TSqlException(243, $"Type {type} is not a defined system type.")
        };
        if (target == null)
            return $"(CASE WHEN ({expr}) IS NULL THEN NULL WHEN UPPER({expr}) = 'TRUE' THEN 1 WHEN UPPER({expr}) = 'FALSE' THEN 0 WHEN ({expr}) <> 0 THEN 1 ELSE 0 END)";
        return $"CAST({expr} AS {target})";
    }
}
