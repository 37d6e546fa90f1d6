// Stand-in for FastReport's Report (the commercial report engine can't be had here): a plain renderer with the
// members the Turkish program calls. Load reads a .frx layout (XML): its ReportPage holds bands (ReportTitleBand,
// PageHeaderBand, DataBand, ReportSummaryBand, ...) whose TextObjects carry text with [Table.Column] fields. Show lays
// the registered data out by it: a band with a DataSource prints once per row of that table, any other band once,
// its fields taken from the first row of the table they name. The result is shown in a preview window and, when the
// environment variable FASTREPORT_OUTPUT names a folder, written there as <layout name>.txt. Design shows the
// registered tables and their columns, with the layout's text.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml.Linq;

namespace FastReport
{
    public class Report
    {
        readonly List<DataTable> tables = new List<DataTable>();
        XDocument layout;
        string layoutName = "report";

        public bool AutoFillDataSet { get; set; } = true;

        public void RegisterData(DataSet data)
        {
            foreach (DataTable t in data.Tables) tables.Add(t);
        }

        public void Load(string fileName)
        {
            layout = XDocument.Load(fileName);
            layoutName = Path.GetFileNameWithoutExtension(fileName.Replace('\\', '/'));
        }

        DataTable Table(string name) =>
            tables.FirstOrDefault(t => string.Equals(t.TableName, name, StringComparison.OrdinalIgnoreCase));

        static string Text(object v)
        {
            if (v == null || v is DBNull) return "";
            if (v is DateTime d) return d.TimeOfDay == TimeSpan.Zero ? d.ToShortDateString() : d.ToString();
            return Convert.ToString(v);
        }

        // Replaces each [Table.Column] (or [Column], from the band's own table) with the value in row.
        string Fill(string text, DataTable own, DataRow row)
        {
            return Regex.Replace(text ?? "", @"\[(?:([^\[\].]+)\.)?([^\[\].]+)\]", m =>
            {
                DataTable t = m.Groups[1].Success ? Table(m.Groups[1].Value) : own;
                DataRow r = t == null ? null : t == own && row != null ? row : t.Rows.Count > 0 ? t.Rows[0] : null;
                string col = m.Groups[2].Value;
                return r != null && r.Table.Columns.Contains(col) ? Text(r[col]) : "";
            });
        }

        string BandLine(XElement band, DataTable own, DataRow row) =>
            string.Join("  ", band.Elements("TextObject")
                .OrderBy(o => (float?)o.Attribute("Left") ?? 0)
                .Select(o => Fill((string)o.Attribute("Text"), own, row)));

        /// <summary>The report laid out as text, one line per printed band.</summary>
        string Render()
        {
            if (layout == null) throw new InvalidOperationException("No report layout loaded");
            var sb = new StringBuilder();
            foreach (XElement band in layout.Descendants().Where(e => e.Name.LocalName.EndsWith("Band")))
            {
                string source = (string)band.Attribute("DataSource");
                DataTable t = source == null ? null : Table(source);
                if (source != null)
                {
                    if (t != null) foreach (DataRow r in t.Rows) sb.AppendLine(BandLine(band, t, r));
                }
                else sb.AppendLine(BandLine(band, null, null));
            }
            return sb.ToString();
        }

        public void Show()
        {
            string text = Render();
            string dir = Environment.GetEnvironmentVariable("FASTREPORT_OUTPUT");
            if (!string.IsNullOrEmpty(dir))
            {
                Directory.CreateDirectory(dir);
                File.WriteAllText(Path.Combine(dir, layoutName + ".txt"), text);
            }
            Window("Önizleme - " + layoutName, text).Show();
        }

        public void Design() => Design(true);

        public void Design(bool modal)
        {
            var sb = new StringBuilder();
            foreach (DataTable t in tables)
                sb.AppendLine(t.TableName + ": " + string.Join(", ", t.Columns.Cast<DataColumn>().Select(c => c.ColumnName)));
            if (layout != null) sb.AppendLine().Append(layout.ToString());
            Form f = Window("Tasarım - " + layoutName, sb.ToString());
            if (modal) f.ShowDialog(); else f.Show();
        }

        static Form Window(string title, string text)
        {
            var f = new Form { Text = title, Width = 640, Height = 480, Name = "FastReportPreview" };
            f.Controls.Add(new TextBox
            {
                Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill,
                Font = new Font(FontFamily.GenericMonospace, 9), Text = text.Replace("\r\n", "\n").Replace("\n", "\r\n"), WordWrap = false
            });
            return f;
        }
    }
}
