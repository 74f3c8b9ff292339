// Stand-in for Microsoft Report Viewer for Windows Forms (namespace Microsoft.Reporting.WinForms), which is
// not to be had here. A report renderer is not rebuilt: this plain stand-in lets the project's code run.
// RefreshReport shows the local report's data sources, one grid each, and its parameters in a list.
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public class ReportParameter
    {
        public ReportParameter() { }
        public ReportParameter(string name, string value, bool visible) { Name = name; Values.Add(value); Visible = visible; }
        public string Name { get; set; }
        public List<string> Values { get; } = new List<string>();
        public bool Visible { get; set; } = true;
    }

    public class ReportDataSource
    {
        public ReportDataSource() { }
        public ReportDataSource(string name, object value) { Name = name; Value = value; }
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public class LocalReport
    {
        public List<ReportDataSource> DataSources { get; } = new List<ReportDataSource>();
        public string ReportEmbeddedResource { get; set; }
        public string ReportPath { get; set; }
        internal Dictionary<string, ReportParameter> Parameters = new Dictionary<string, ReportParameter>();

        public void SetParameters(IEnumerable<ReportParameter> parameters)
        {
            foreach (ReportParameter p in parameters) Parameters[p.Name] = p;
        }
    }

    public class ReportViewer : UserControl
    {
        public LocalReport LocalReport { get; } = new LocalReport();
        /// <summary>
        /// These flags are only stored; nothing here shows or hides a toolbar by them.
        /// </summary>
        public bool ShowBackButton { get; set; } = true;
        public bool ShowContextMenu { get; set; } = true;
        public bool ShowCredentialPrompts { get; set; } = true;
        public bool ShowDocumentMapButton { get; set; } = true;
        public bool ShowFindControls { get; set; } = true;
        public bool ShowParameterPrompts { get; set; } = true;
        public bool ShowPromptAreaButton { get; set; } = true;
        public bool ShowStopButton { get; set; } = true;

        /// <summary>
        /// Report Viewer renders the report named by ReportEmbeddedResource or ReportPath; this
        /// ignores both and shows each data source's Value raw in a read-only grid tab, with the
        /// parameters in a last tab.
        /// </summary>
        public void RefreshReport()
        {
            Controls.Clear();
            var tabs = new TabControl { Dock = DockStyle.Fill };
            foreach (ReportDataSource ds in LocalReport.DataSources)
            {
                var tab = new TabPage(ds.Name ?? "");
                tab.Controls.Add(new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, DataSource = ds.Value });
                tabs.TabPages.Add(tab);
            }
            if (LocalReport.Parameters.Count > 0)
            {
                var tab = new TabPage("Parameters");
                var list = new ListBox { Dock = DockStyle.Fill };
                list.Items.AddRange(LocalReport.Parameters.Values.Select(p => p.Name + " = " + string.Join(", ", p.Values)).ToArray<object>());
                tab.Controls.Add(list);
                tabs.TabPages.Add(tab);
            }
            Controls.Add(tabs);
        }
    }
}
