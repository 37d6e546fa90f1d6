// Stand-in for Microsoft.Office.Interop.Excel (Excel automation through COM, not to be had here).
// Only the members the EPOS calls: a workbook keeps the cells the code sets and SaveAs writes them to the
// path given: SpreadsheetML 2003 XML for .xls/.xml (Excel opens it), comma-separated text for .csv.
// Visible/AutoFit/Quit have nothing to show or size: they only record state.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;

namespace Microsoft.Office.Interop.Excel
{
    public class Application
    {
        public Application() { Workbooks = new Workbooks(this); }
        public Workbooks Workbooks { get; }
        public bool Visible { get; set; }
        public Workbook ActiveWorkbook { get; internal set; }
        public Worksheet ActiveSheet => ActiveWorkbook?.ActiveSheet as Worksheet;
        // The active sheet's cells (a new workbook is made when none is open, as Excel would refuse).
        public Range Cells => (ActiveSheet ?? Workbooks.Add().ActiveSheet as Worksheet).Cells;
        public void Quit() { Workbooks.Close(); Visible = false; }
    }

    public class ApplicationClass : Application { }

    public class Workbooks : IEnumerable<Workbook>
    {
        readonly Application app;
        readonly List<Workbook> books = new List<Workbook>();
        internal Workbooks(Application app) { this.app = app; }
        public int Count => books.Count;
        public Workbook Add() => Add(Missing.Value);
        public Workbook Add(object template)
        {
            var wb = new Workbook(app);
            books.Add(wb);
            app.ActiveWorkbook = wb;
            return wb;
        }
        // Opens a file written by SaveAs (or any file) as a workbook with that name; the cells are not read back.
        public Workbook Open(string filename)
        {
            if (!File.Exists(filename)) throw new FileNotFoundException("'" + filename + "' could not be found.", filename);
            var wb = Add();
            wb.FullName = Path.GetFullPath(filename);
            return wb;
        }
        public void Close() { books.Clear(); app.ActiveWorkbook = null; }
        public IEnumerator<Workbook> GetEnumerator() => books.GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => books.GetEnumerator();
    }

    public class Workbook
    {
        internal Workbook(Application app)
        {
            Application = app;
            Sheets = new Sheets(this);
            Sheets.Add("Sheet1");
        }
        public Application Application { get; }
        public Sheets Sheets { get; }
        public Sheets Worksheets => Sheets;
        public object ActiveSheet => Sheets[1];
        public string FullName { get; internal set; }
        public void SaveAs(object filename) => Save(Convert.ToString(filename));
        /// <summary>
        /// fileFormat is ignored in this stub, and the output type comes only from the path's
        /// extension, whereas Excel writes the format the argument names.
        /// </summary>
        public void SaveAs(object filename, object fileFormat) => Save(Convert.ToString(filename));
        public void Close() => Close(false);
        /// <summary>
        /// Closing does nothing in this stub: the workbook stays in Workbooks and stays active,
        /// whereas Excel closes it and removes it from the collection.
        /// </summary>
        public void Close(object saveChanges) { }

        internal void Save(string path)
        {
            path = path.Replace('\\', Path.DirectorySeparatorChar);
            var dir = Path.GetDirectoryName(Path.GetFullPath(path));
            if (!string.IsNullOrEmpty(dir)) Directory.CreateDirectory(dir);
            File.WriteAllText(path, path.EndsWith(".csv", StringComparison.OrdinalIgnoreCase)
                ? ((Worksheet)ActiveSheet).ToCsv() : ToSpreadsheetML(), new UTF8Encoding(false));
            FullName = Path.GetFullPath(path);
        }

        string ToSpreadsheetML()
        {
            var sb = new StringBuilder("<?xml version=\"1.0\"?>\n<Workbook xmlns=\"urn:schemas-microsoft-com:office:spreadsheet\" xmlns:ss=\"urn:schemas-microsoft-com:office:spreadsheet\">\n");
            foreach (Worksheet ws in Sheets) ws.WriteXml(sb);
            return sb.Append("</Workbook>\n").ToString();
        }
    }

    public class Sheets : IEnumerable<Worksheet>
    {
        readonly Workbook book;
        readonly List<Worksheet> list = new List<Worksheet>();
        internal Sheets(Workbook book) { this.book = book; }
        public int Count => list.Count;
        // By 1-based position or by name (case-insensitive, as Excel).
        public object this[object index]
        {
            get
            {
                if (index is string name)
                    return list.FirstOrDefault(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
                        ?? throw new ArgumentException("No sheet named " + name);
                return list[Convert.ToInt32(index) - 1];
            }
        }
        internal Worksheet Add(string name) { var s = new Worksheet(book, name); list.Add(s); return s; }
        public IEnumerator<Worksheet> GetEnumerator() => list.GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    public class Worksheet
    {
        internal readonly SortedDictionary<int, SortedDictionary<int, object>> Data = new SortedDictionary<int, SortedDictionary<int, object>>();
        internal Worksheet(Workbook book, string name) { Parent = book; Name = name; Cells = new Range(this, 0, 0); }
        public Workbook Parent { get; }
        public string Name { get; set; }
        public Range Cells { get; }
        /// <summary>
        /// Columns and Rows are the cell grid itself in this stub, so indexing them addresses
        /// single cells, unlike Excel, where they address whole columns or rows.
        /// </summary>
        public Range Columns => Cells;
        public Range Rows => Cells;
        public void SaveAs(object filename) => Parent.Save(Convert.ToString(filename));

        internal object Get(int r, int c) => Data.TryGetValue(r, out var row) && row.TryGetValue(c, out var v) ? v : null;
        internal void Set(int r, int c, object v)
        {
            if (r < 1 || c < 1) throw new ArgumentOutOfRangeException("Cells are numbered from 1.");
            if (!Data.TryGetValue(r, out var row)) Data[r] = row = new SortedDictionary<int, object>();
            row[c] = v is Range rg ? rg.Value : v;
        }

        internal string ToCsv()
        {
            var sb = new StringBuilder();
            int maxCol = Data.Values.SelectMany(r => r.Keys).DefaultIfEmpty(0).Max();
            int maxRow = Data.Keys.DefaultIfEmpty(0).Max();
            for (int r = 1; r <= maxRow; r++)
            {
                var cells = Enumerable.Range(1, maxCol).Select(c => Text(Get(r, c)));
                sb.AppendLine(string.Join(",", cells.Select(s => s.IndexOfAny(new[] { ',', '"', '\n' }) >= 0 ? "\"" + s.Replace("\"", "\"\"") + "\"" : s)));
            }
            return sb.ToString();
        }

        internal void WriteXml(StringBuilder sb)
        {
            sb.Append("<Worksheet ss:Name=\"").Append(Esc(Name)).Append("\"><Table>\n");
            foreach (var row in Data)
            {
                sb.Append("<Row ss:Index=\"").Append(row.Key).Append("\">");
                foreach (var cell in row.Value)
                {
                    var v = cell.Value;
                    bool num = v is decimal || v is double || v is float || v is int || v is long || v is short;
                    sb.Append("<Cell ss:Index=\"").Append(cell.Key).Append("\"><Data ss:Type=\"").Append(num ? "Number" : "String")
                      .Append("\">").Append(Esc(Text(v))).Append("</Data></Cell>");
                }
                sb.Append("</Row>\n");
            }
            sb.Append("</Table></Worksheet>\n");
        }

        static string Text(object v) => v == null || v is DBNull ? "" : Convert.ToString(v, CultureInfo.InvariantCulture);
        static string Esc(string s) => System.Security.SecurityElement.Escape(s ?? "");
    }

    // A range: the whole sheet (row 0, column 0) or one cell. Cells(r, c) is the default indexer.
    public class Range
    {
        readonly Worksheet sheet;
        readonly int row, col;
        internal Range(Worksheet sheet, int row, int col) { this.sheet = sheet; this.row = row; this.col = col; }
        public Worksheet Worksheet => sheet;
        public int Row => row;
        public int Column => col;

        public object this[object rowIndex, object columnIndex]
        {
            get => new Range(sheet, row + Convert.ToInt32(rowIndex) - (row > 0 ? 1 : 0), col + Convert.ToInt32(columnIndex) - (col > 0 ? 1 : 0));
            set
            {
                int r = row + Convert.ToInt32(rowIndex) - (row > 0 ? 1 : 0), c = col + Convert.ToInt32(columnIndex) - (col > 0 ? 1 : 0);
                sheet.Set(r, c, value);
            }
        }

        public object Value
        {
            // A whole-sheet range reads as null and ignores writes in this stub, whereas Excel
            // reads a multi-cell range's Value as an array and writes a value to every cell in it.
            get => row > 0 ? sheet.Get(row, col) : null;
            set { if (row > 0) sheet.Set(row, col, value); }
        }
        public object Value2 { get => Value; set => Value = value; }

        public object AutoFit() => true;
        public override string ToString() => Convert.ToString(Value, CultureInfo.InvariantCulture);
    }
}
