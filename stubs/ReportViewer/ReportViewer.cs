// Stand-in for Microsoft.Reporting.WinForms (ReportViewer, LocalReport, ReportDataSource, ReportParameter, Warning).
// A plain renderer: the viewer shows each data source handed to it in a grid under the report's name and
// parameters; Render writes the data sources to a file format (Excel = SpreadsheetML 2003, CSV, else text);
// PrintDialog prints the same tables as text.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Text;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public sealed class Warning
    {
        public Warning(string code, string message) { Code = code; Message = message; }
        public string Code { get; }
        public string Message { get; }
        public override string ToString() => Code + ": " + Message;
    }

    public sealed class ReportParameter
    {
        public ReportParameter() { }
        public ReportParameter(string name) { Name = name; }
        public ReportParameter(string name, string value) { Name = name; Values.Add(value); }
        public ReportParameter(string name, string[] values) { Name = name; Values.AddRange(values); }
        public string Name { get; set; }
        public List<string> Values { get; } = new List<string>();
    }

    public sealed class ReportDataSource
    {
        public ReportDataSource() { }
        public ReportDataSource(string name) { Name = name; }
        public ReportDataSource(string name, object dataSourceValue) { Name = name; Value = dataSourceValue; }
        public ReportDataSource(string name, DataTable dataSourceValue) { Name = name; Value = dataSourceValue; }
        public string Name { get; set; }
        public object Value { get; set; }

        // The rows as a table (DataTable, DataView or DataSet's first table).
        internal DataTable Table
        {
            get
            {
                if (Value is DataTable t) return t;
                if (Value is DataView v) return v.ToTable();
                if (Value is DataSet s && s.Tables.Count > 0) return s.Tables[0];
                // Any other value, such as a list of objects, gives null here, so only the
                // source's name is shown, whereas the real ReportDataSource also takes IEnumerable
                // collections of objects.
                return null;
            }
        }
    }

    public sealed class ReportDataSourceCollection : Collection<ReportDataSource>
    {
        public ReportDataSource this[string name] => this.FirstOrDefault(d => string.Equals(d.Name, name, StringComparison.OrdinalIgnoreCase));
    }

    public sealed class LocalReport
    {
        internal event EventHandler Changed;
        public string ReportEmbeddedResource { get; set; }
        public string ReportPath { get; set; }
        public string DisplayName { get; set; }
        public ReportDataSourceCollection DataSources { get; } = new ReportDataSourceCollection();
        public List<ReportParameter> Parameters { get; } = new List<ReportParameter>();

        // The report's name: display name, else the layout's file name without folder or extension.
        public string Title
        {
            get
            {
                if (!string.IsNullOrEmpty(DisplayName)) return DisplayName;
                var n = ReportEmbeddedResource ?? ReportPath ?? "";
                n = n.Replace('\\', '/');
                n = n.Substring(n.LastIndexOf('/') + 1);
                if (n.EndsWith(".rdlc", StringComparison.OrdinalIgnoreCase)) n = n.Substring(0, n.Length - 5);
                var dot = n.LastIndexOf('.');
                return dot >= 0 ? n.Substring(dot + 1) : n;
            }
        }

        /// <summary>
        /// Any parameter name is accepted in this stub, whereas the real LocalReport throws for a
        /// name the report definition does not declare.
        /// </summary>
        public void SetParameters(IEnumerable<ReportParameter> parameters)
        {
            foreach (var p in parameters)
            {
                Parameters.RemoveAll(x => string.Equals(x.Name, p.Name, StringComparison.OrdinalIgnoreCase));
                Parameters.Add(p);
            }
            Changed?.Invoke(this, EventArgs.Empty);
        }

        public void SetParameters(ReportParameter parameter) => SetParameters(new[] { parameter });

        internal void Clear()
        {
            ReportEmbeddedResource = null; ReportPath = null; DisplayName = null;
            DataSources.Clear(); Parameters.Clear();
        }

        public byte[] Render(string format) => Render(format, null, out _, out _, out _, out _, out _);

        /// <summary>
        /// deviceInfo is ignored in this stub, and warnings and streams are always empty.
        /// </summary>
        public byte[] Render(string format, string deviceInfo, out string mimeType, out string encoding,
            out string fileNameExtension, out string[] streams, out Warning[] warnings)
        {
            if (string.IsNullOrEmpty(ReportEmbeddedResource) && string.IsNullOrEmpty(ReportPath))
                throw new InvalidOperationException("The report definition for report 'main' has not been specified.");
            encoding = "utf-8"; streams = new string[0]; warnings = new Warning[0];
            string text;
            switch ((format ?? "").ToUpperInvariant())
            {
                case "EXCEL":
                // EXCELOPENXML gives the same SpreadsheetML 2003 text with extension xls in this
                // stub, whereas the real renderer produces an .xlsx workbook.
                case "EXCELOPENXML":
                    mimeType = "application/vnd.ms-excel"; fileNameExtension = "xls"; text = ToSpreadsheetML(); break;
                case "CSV":
                    mimeType = "text/csv"; fileNameExtension = "csv"; text = ToText(","); break;
                // PDF, WORD, IMAGE and any other name fall through to tab-separated text in this
                // stub; the real renderer produces those formats and throws for names it does not
                // know.
                default:
                    mimeType = "text/plain"; fileNameExtension = "txt"; text = ToText("\t"); break;
            }
            return new UTF8Encoding(false).GetBytes(text);
        }

        internal string ToText(string sep)
        {
            var sb = new StringBuilder();
            sb.AppendLine(Title);
            foreach (var p in Parameters) sb.AppendLine(p.Name + sep + string.Join(" ", p.Values));
            foreach (var ds in DataSources)
            {
                var t = ds.Table;
                sb.AppendLine().AppendLine(ds.Name);
                if (t == null) continue;
                sb.AppendLine(string.Join(sep, t.Columns.Cast<DataColumn>().Select(c => Quote(c.ColumnName, sep))));
                foreach (DataRow r in t.Rows)
                    sb.AppendLine(string.Join(sep, r.ItemArray.Select(v => Quote(Convert.ToString(v), sep))));
            }
            return sb.ToString();
        }

        static string Quote(string s, string sep) =>
            sep == "," && (s.Contains(",") || s.Contains("\"")) ? "\"" + s.Replace("\"", "\"\"") + "\"" : s;

        string ToSpreadsheetML()
        {
            var sb = new StringBuilder();
            sb.AppendLine("<?xml version=\"1.0\"?>");
            sb.AppendLine("<Workbook xmlns=\"urn:schemas-microsoft-com:office:spreadsheet\" xmlns:ss=\"urn:schemas-microsoft-com:office:spreadsheet\">");
            int n = 0;
            foreach (var ds in DataSources)
            {
                var t = ds.Table;
                var sheet = (ds.Name ?? "Sheet" + (++n));
                if (sheet.Length > 31) sheet = sheet.Substring(sheet.Length - 31);
                sb.AppendLine("<Worksheet ss:Name=\"" + Esc(sheet) + "\"><Table>");
                if (t != null)
                {
                    sb.Append("<Row>");
                    foreach (DataColumn c in t.Columns) sb.Append(Cell(c.ColumnName));
                    sb.AppendLine("</Row>");
                    foreach (DataRow r in t.Rows)
                    {
                        sb.Append("<Row>");
                        foreach (var v in r.ItemArray) sb.Append(Cell(v));
                        sb.AppendLine("</Row>");
                    }
                }
                sb.AppendLine("</Table></Worksheet>");
            }
            sb.AppendLine("</Workbook>");
            return sb.ToString();
        }

        static string Cell(object v)
        {
            bool num = v is decimal || v is double || v is float || v is int || v is long || v is short;
            return "<Cell><Data ss:Type=\"" + (num ? "Number" : "String") + "\">" +
                Esc(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)) + "</Data></Cell>";
        }

        static string Esc(string s) => System.Security.SecurityElement.Escape(s ?? "");
    }

    // The viewer: a title line, then one captioned grid per data source.
    public class ReportViewer : UserControl
    {
        readonly Label title = new Label { Dock = DockStyle.Top, Height = 24, Font = new Font(FontFamily.GenericSansSerif, 10f, FontStyle.Bold) };
        readonly FlowLayoutPanel body = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true, FlowDirection = FlowDirection.TopDown, WrapContents = false };

        public ReportViewer()
        {
            LocalReport = new LocalReport();
            Controls.Add(body);
            Controls.Add(title);
            BorderStyle = BorderStyle.FixedSingle;
        }

        public LocalReport LocalReport { get; private set; }

        public void Reset()
        {
            LocalReport.Clear();
            Show(false);
        }

        public void RefreshReport() => Show(true);

        void Show(bool withData)
        {
            body.Controls.Clear();
            title.Text = withData ? LocalReport.Title + " " + string.Join("  ", LocalReport.Parameters.Select(p => p.Name + ": " + string.Join(" ", p.Values))) : "";
            if (!withData) return;
            foreach (var ds in LocalReport.DataSources)
            {
                body.Controls.Add(new Label { Text = ds.Name, AutoSize = true });
                var grid = new DataGridView
                {
                    ReadOnly = true, AllowUserToAddRows = false, Width = Math.Max(200, ClientSize.Width - 30),
                    Height = 150, AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells, DataSource = ds.Table
                };
                body.Controls.Add(grid);
            }
        }

        // Asks for a printer and prints the report's tables as text lines.
        public DialogResult PrintDialog()
        {
            using (var doc = new PrintDocument())
            using (var dlg = new PrintDialog { Document = doc, UseEXDialog = true })
            {
                var r = dlg.ShowDialog(this);
                if (r != DialogResult.OK) return r;
                var lines = LocalReport.ToText("  ").Split('\n');
                int next = 0;
                doc.DocumentName = LocalReport.Title;
                doc.PrintPage += (s, e) =>
                {
                    using (var f = new Font(FontFamily.GenericMonospace, 8f))
                    {
                        float y = e.MarginBounds.Top, h = f.GetHeight(e.Graphics);
                        while (next < lines.Length && y + h <= e.MarginBounds.Bottom)
                        {
                            e.Graphics.DrawString(lines[next++].TrimEnd('\r'), f, Brushes.Black, e.MarginBounds.Left, y);
                            y += h;
                        }
                    }
                    e.HasMorePages = next < lines.Length;
                };
                doc.Print();
                return r;
            }
        }
    }
}
