// Stand-in for the FastReport .NET report engine (namespace FastReport), which no registry here serves.
// A report renderer is not rebuilt: this plain stand-in lets the project's code run. Load reads the
// parts of a .frx file that the callers reach (connections, table data sources with their select
// commands and parameters, pages, and the named objects on them, TextObject with its Text); Prepare
// runs each data source's select command on its connection (SQL Server client) and gathers the page
// texts and the rows; Show opens a window listing that prepared data; Export (PDFExport) and Print write
// it, as plain text lines, to a PDF file or to the printer. Only the members the project calls exist.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using FastReport.Data;

namespace FastReport
{
    [Flags]
    public enum PreviewButtons
    {
        None = 0, Print = 1, Open = 2, Save = 4, Email = 8, Find = 16, Zoom = 32, Outline = 64, PageSetup = 128,
        Edit = 256, Watermark = 512, Navigator = 1024, Close = 2048, Design = 4096, All = 8191
    }

    public enum WatermarkImageSize { Normal, Center, Stretch, Zoom, Tile }
    public enum WatermarkTextRotation { Horizontal, Vertical, ForwardDiagonal, BackwardDiagonal }

    public class Watermark
    {
        public bool Enabled { get; set; }
        public string Text { get; set; } = "";
        public Image Image { get; set; }
        public WatermarkImageSize ImageSize { get; set; }
        public WatermarkTextRotation TextRotation { get; set; }
    }

    /// <summary>A named object of a loaded report.</summary>
    public class Base
    {
        public string Name { get; set; } = "";
        public bool Visible { get; set; } = true;
    }

    public class TextObject : Base
    {
        public string Text { get; set; } = "";
    }

    public class ReportPage : Base
    {
        public Watermark Watermark { get; set; } = new Watermark();
        internal List<Base> Objects = new List<Base>();
    }

    public class PrintSettings
    {
        public int Copies { get; set; } = 1;
        public bool ShowDialog { get; set; } = true;
    }

    public class Dictionary
    {
        public List<DataConnectionBase> Connections { get; } = new List<DataConnectionBase>();
        internal List<TableDataSource> DataSources = new List<TableDataSource>();
    }

    public partial class Report : Component
    {
        public Dictionary Dictionary { get; private set; } = new Dictionary();
        public List<ReportPage> Pages { get; } = new List<ReportPage>();
        public PrintSettings PrintSettings { get; } = new PrintSettings();
        public string FileName { get; private set; } = "";
        /// <summary>The prepared data as text lines (page texts, then the rows of each data source).</summary>
        internal List<string> PreparedLines;
        internal List<DataTable> PreparedTables = new List<DataTable>();

        public void Load(string fileName)
        {
            // The program builds Windows paths ("Reports\X.frx"); on Unix the separator is '/'.
            if (!System.IO.File.Exists(fileName)) fileName = fileName.Replace('\\', System.IO.Path.DirectorySeparatorChar);
            XDocument doc = XDocument.Load(fileName);
            Clear();
            FileName = fileName;
            foreach (XElement e in doc.Root.Descendants())
            {
                string tag = e.Name.LocalName;
                if (tag.EndsWith("DataConnection"))
                    Dictionary.Connections.Add(new DataConnectionBase { Name = Attr(e, "Name"), ConnectionString = Attr(e, "ConnectionString") });
                else if (tag == "TableDataSource")
                {
                    var ds = new TableDataSource { Name = Attr(e, "Name"), Alias = Attr(e, "Alias"), SelectCommand = Attr(e, "SelectCommand") };
                    XElement c = e.Ancestors().FirstOrDefault(a => a.Name.LocalName.EndsWith("DataConnection"));
                    if (c != null) ds.Connection = Dictionary.Connections.LastOrDefault();
                    foreach (XElement p in e.Elements().Where(p => p.Name.LocalName == "CommandParameter"))
                        ds.Parameters.Add(new CommandParameter { Name = Attr(p, "Name"), DefaultValue = Attr(p, "DefaultValue"),
                                                                 DataType = int.TryParse(Attr(p, "DataType"), out int t) ? t : (int)SqlDbType.NVarChar });
                    Dictionary.DataSources.Add(ds);
                }
                else if (tag == "ReportPage")
                    Pages.Add(new ReportPage { Name = Attr(e, "Name"), Visible = Attr(e, "Visible") != "false" });
                else if (Pages.Count > 0 && e.Attribute("Name") != null && e.Ancestors().Any(a => a.Name.LocalName == "ReportPage"))
                {
                    Base o = tag == "TextObject" ? new TextObject { Text = Attr(e, "Text") } : new Base();
                    o.Name = Attr(e, "Name");
                    o.Visible = Attr(e, "Visible") != "false";
                    Pages[Pages.Count - 1].Objects.Add(o);
                }
            }
        }

        private static string Attr(XElement e, string name) => (string)e.Attribute(name) ?? "";

        public DataSourceBase GetDataSource(string alias) =>
            Dictionary.DataSources.FirstOrDefault(d => d.Alias == alias) ?? Dictionary.DataSources.FirstOrDefault(d => d.Name == alias);

        public Base FindObject(string name) =>
            (Base)Pages.FirstOrDefault(p => p.Name == name) ?? Pages.SelectMany(p => p.Objects).FirstOrDefault(o => o.Name == name);

        public void Clear()
        {
            Dictionary = new Dictionary();
            Pages.Clear();
            PreparedLines = null;
            PreparedTables.Clear();
        }

        public bool Prepare()
        {
            var lines = new List<string>();
            PreparedTables.Clear();
            foreach (ReportPage page in Pages.Where(p => p.Visible))
            {
                if (page.Watermark.Enabled && !string.IsNullOrEmpty(page.Watermark.Text)) lines.Add("[" + page.Watermark.Text + "]");
                lines.AddRange(page.Objects.OfType<TextObject>().Where(t => t.Visible && t.Text.Length > 0).Select(t => t.Text));
            }
            foreach (TableDataSource ds in Dictionary.DataSources)
            {
                DataTable table = ds.Fill();
                if (table == null) continue;
                PreparedTables.Add(table);
                lines.Add("");
                lines.Add(table.TableName);
                lines.Add(string.Join("\t", table.Columns.Cast<DataColumn>().Select(c => c.ColumnName)));
                foreach (DataRow r in table.Rows) lines.Add(string.Join("\t", r.ItemArray.Select(v => Convert.ToString(v))));
            }
            PreparedLines = lines;
            return true;
        }

        internal List<string> Lines()
        {
            if (PreparedLines == null) Prepare();
            return PreparedLines;
        }

        /// <summary>Shows a window with the prepared data: the text, then one grid per data source.</summary>
        public void Show()
        {
            List<string> lines = Lines();
            var form = new Form { Text = System.IO.Path.GetFileNameWithoutExtension(FileName), Width = 900, Height = 650 };
            var tabs = new TabControl { Dock = DockStyle.Fill };
            var text = new TabPage("Report");
            text.Controls.Add(new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill,
                                            Font = new Font(FontFamily.GenericMonospace, 9f), Text = string.Join(Environment.NewLine, lines) });
            tabs.TabPages.Add(text);
            foreach (DataTable t in PreparedTables)
            {
                var tab = new TabPage(t.TableName);
                tab.Controls.Add(new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, DataSource = t });
                tabs.TabPages.Add(tab);
            }
            form.Controls.Add(tabs);
            form.ShowDialog();
        }

        public void Design() => Show();

        /// <summary>Prints the prepared lines to the default printer (or the one chosen in the dialog).</summary>
        public void Print()
        {
            PrinterSettings settings = null;
            if (PrintSettings.ShowDialog && !ShowPrintDialog(out settings)) return;
            PrintPrepared(settings);
        }

        /// <summary>Shows the print dialog with the copies preset; true only when it is closed with OK.</summary>
        public bool ShowPrintDialog(out PrinterSettings printerSettings)
        {
            printerSettings = new PrinterSettings { Copies = (short)Math.Max(1, PrintSettings.Copies) };
            using (var dlg = new PrintDialog { PrinterSettings = printerSettings })
                if (dlg.ShowDialog() != DialogResult.OK) printerSettings = null;
            return printerSettings != null;
        }

        /// <summary>Prints the prepared lines with the given printer settings, or the default printer when none.</summary>
        public void PrintPrepared(PrinterSettings printerSettings)
        {
            List<string> lines = Lines();
            using (var doc = new PrintDocument())
            {
                if (printerSettings != null) doc.PrinterSettings = printerSettings;
                else doc.PrinterSettings.Copies = (short)Math.Max(1, PrintSettings.Copies);
                int next = 0;
                var font = new Font(FontFamily.GenericMonospace, 9f);
                doc.PrintPage += (s, e) =>
                {
                    float y = e.MarginBounds.Top, h = font.GetHeight(e.Graphics);
                    while (next < lines.Count && y + h <= e.MarginBounds.Bottom)
                    {
                        e.Graphics.DrawString(lines[next++], font, Brushes.Black, e.MarginBounds.Left, y);
                        y += h;
                    }
                    e.HasMorePages = next < lines.Count;
                };
                doc.Print();
            }
        }
    }
}

namespace FastReport.Utils
{
    public class PreviewSettings
    {
        public PreviewButtons Buttons { get; set; } = PreviewButtons.All;
    }

    public static class Config
    {
        public static PreviewSettings PreviewSettings { get; } = new PreviewSettings();
    }
}

namespace FastReport.Data
{
    public class DataConnectionBase
    {
        public string Name { get; set; } = "";
        public string ConnectionString { get; set; } = "";
    }

    public class CommandParameter
    {
        public string Name { get; set; } = "";
        public int DataType { get; set; }
        public object Value { get; set; }
        public string DefaultValue { get; set; } = "";
    }

    public class DataSourceBase : Base
    {
        public string Alias { get; set; } = "";
    }

    public class TableDataSource : DataSourceBase
    {
        public string SelectCommand { get; set; } = "";
        public List<CommandParameter> Parameters { get; } = new List<CommandParameter>();
        public DataConnectionBase Connection { get; set; }

        /// <summary>Runs the select command on the connection; Nothing when there is nothing to run.</summary>
        internal DataTable Fill()
        {
            if (Connection == null || string.IsNullOrEmpty(Connection.ConnectionString) || string.IsNullOrEmpty(SelectCommand)) return null;
            var table = new DataTable(Alias.Length > 0 ? Alias : Name);
            using (var cn = new SqlConnection(Connection.ConnectionString))
            using (var cmd = new SqlCommand(SelectCommand, cn))
            {
                foreach (CommandParameter p in Parameters)
                    cmd.Parameters.Add(new SqlParameter(p.Name.StartsWith("@") ? p.Name : "@" + p.Name, (SqlDbType)p.DataType)
                                       { Value = p.Value ?? (object)p.DefaultValue ?? DBNull.Value });
                new SqlDataAdapter(cmd).Fill(table);
            }
            return table;
        }
    }
}
