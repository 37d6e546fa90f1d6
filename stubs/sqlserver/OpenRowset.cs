// Part of the SQL Server stand-in: OPENROWSET('Microsoft.ACE.OLEDB...', 'Excel ...;Database=path;HDR=YES', 'SELECT ... FROM [Sheet$]').
// The stand-in reads the workbook itself (xls, xlsx or csv, through ExcelDataReader), puts the sheet's
// rows in a temporary table, and runs the statement with the OPENROWSET replaced by the inner query.
using System.Globalization;
using ExcelDataReader;
using MySqlConnector;

namespace SqlServerStandIn;

public static class OpenRowset
{
    static int At(List<Tok> st) => st.FindIndex(t => t.Is("OPENROWSET"));

    public static bool Matches(List<Tok> st) => At(st) >= 0;

    public static async Task Run(List<Tok> st, Session s, TdsWriter w, byte doneToken, ushort more)
    {
        int at = At(st);
        int open = st.FindIndex(at, t => t.Is("("));
        int close = open, depth = 0;
        for (; close < st.Count; close++) { if (st[close].Is("(")) depth++; else if (st[close].Is(")") && --depth == 0) break; }
        var args = st.Skip(open + 1).Take(close - open - 1).Where(t => t.Kind == TK.Str).Select(t => t.Text).ToList();
        if (args.Count < 3) throw new TSqlException(7357, "OPENROWSET takes a provider, a connection string and a query.");
        var props = args[1].Split(';').Select(p => p.Split('=', 2)).ToDictionary(p => p[0].Trim(), p => p.Length > 1 ? p[1].Trim() : "", StringComparer.OrdinalIgnoreCase);
        string path = props.GetValueOrDefault("Database") ?? "";
        bool header = !props.TryGetValue("HDR", out var hdr) || !hdr.Equals("NO", StringComparison.OrdinalIgnoreCase);
        if (!File.Exists(path)) throw new TSqlException(7303, $"Cannot initialize the data source object of OLE DB provider \"{args[0]}\": file '{path}' not found.");

        // the inner query names the sheet: SELECT ... FROM [Sheet1$]
        var inner = TSql.Tokenize(args[2]);
        int from = inner.FindLastIndex(t => t.Is("FROM"));
        int sheetAt = inner.FindIndex(from + 1, t => t.Kind != TK.Ws);
        string sheet = inner[sheetAt].Text.Trim('\'').TrimEnd('$');
        inner[sheetAt] = new Tok(TK.QIdent, "_openrowset");

        var (names, rows) = ReadSheet(path, sheet, header);
        await Exec(s, "DROP TEMPORARY TABLE IF EXISTS `_openrowset`");
        // Every column is LONGTEXT and each value goes in as invariant-culture text, so
        // comparisons and sorts in the outer query work on strings. The ACE provider instead
        // guesses a type for each column from the sheet's rows.
        await Exec(s, "CREATE TEMPORARY TABLE `_openrowset` (" + string.Join(", ", names.Select(n => "`" + n.Replace("`", "``") + "` LONGTEXT")) + ")");
        foreach (var row in rows)
        {
            using var ins = new MySqlCommand("INSERT INTO `_openrowset` VALUES (" + string.Join(", ", names.Select((_, i) => "@v" + i)) + ")", s.Db);
            for (int i = 0; i < names.Count; i++) ins.Parameters.AddWithValue("@v" + i, i < row.Length ? row[i] : null);
            await ins.ExecuteNonQueryAsync();
        }
        try
        {
            var outer = st.Take(at).ToList();
            outer.Add(new Tok(TK.Op, "("));
            outer.AddRange(inner);
            outer.Add(new Tok(TK.Op, ")"));
            outer.Add(new Tok(TK.Ws, " "));
            outer.Add(new Tok(TK.QIdent, "_openrowset_q"));
            outer.AddRange(st.Skip(close + 1));
            using var cmd = new MySqlCommand(TSql.Rewrite(outer, s), s.Db);
            using var r = await cmd.ExecuteReaderAsync();
            long n = await Session.WriteResultSet(r, w);
            w.Done(doneToken, (ushort)(more | TdsWriter.DoneCount), 0xC1, n);
        }
        finally { await Exec(s, "DROP TEMPORARY TABLE IF EXISTS `_openrowset`"); }
    }

    static async Task Exec(Session s, string sql) { using var c = new MySqlCommand(sql, s.Db); await c.ExecuteNonQueryAsync(); }

    /// <summary>The sheet's column names (from its first row, or F1, F2, ...) and its rows as text.</summary>
    static (List<string> names, List<string[]> rows) ReadSheet(string path, string sheet, bool header)
    {
        using var stream = File.OpenRead(path);
        using var reader = path.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) || path.EndsWith(".txt", StringComparison.OrdinalIgnoreCase)
            ? ExcelReaderFactory.CreateCsvReader(stream) : ExcelReaderFactory.CreateReader(stream);
        do
        {
            // A sheet is skipped only when its name differs and the workbook holds more than one
            // sheet. So a CSV file or a single-sheet workbook is read whatever sheet the query
            // names, where the ACE provider would fail on a name it cannot find.
            if (reader.Name != null && !reader.Name.Equals(sheet, StringComparison.OrdinalIgnoreCase) && reader.ResultsCount > 1) continue;
            var rows = new List<string[]>();
            while (reader.Read())
            {
                var row = new string[reader.FieldCount];
                for (int i = 0; i < row.Length; i++) row[i] = Text(reader.GetValue(i));
                rows.Add(row);
            }
            int width = rows.Count == 0 ? 0 : rows.Max(r => r.Length);
            var names = new List<string>();
            for (int i = 0; i < width; i++)
            {
                string n = header && rows.Count > 0 && i < rows[0].Length && !string.IsNullOrWhiteSpace(rows[0][i]) ? rows[0][i].Trim() : "F" + (i + 1);
                while (names.Contains(n, StringComparer.OrdinalIgnoreCase)) n += "_";
                names.Add(n);
            }
            if (header && rows.Count > 0) rows.RemoveAt(0);
            return (names, rows.Where(r => r.Any(v => v != null)).ToList());
        } while (reader.NextResult());
        throw new TSqlException(7357, $"The workbook has no sheet named '{sheet}'.");
    }

    static string Text(object v) => v switch
    {
        null => null,
        DateTime d => d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture),
        bool b => b ? "True" : "False",
        IFormattable f => f.ToString(null, CultureInfo.InvariantCulture),
        _ => v.ToString()
    };
}
