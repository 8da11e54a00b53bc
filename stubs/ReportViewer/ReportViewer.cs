// Stand-in for Microsoft.Reporting.WinForms (ReportViewer), which no package registry here
// serves. Written from the program's calls only: it loads the embedded .rdlc the form names,
// refuses parameters the report does not declare, and shows the report as plain text: each
// parameter's value and the rows of each bound data source.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using System.Xml.Linq;

namespace Microsoft.Reporting.WinForms
{
    public enum DisplayMode { Normal, PrintLayout }

    public enum ZoomMode { FullPage, PageWidth, Percent }

    public class ReportParameter
    {
        public ReportParameter(string name, string value)
        {
            Name = name;
            Value = value;
        }

        public string Name { get; }
        public string Value { get; }
    }

    public class ReportDataSource
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public class LocalReport
    {
        readonly Dictionary<string, string> values = new Dictionary<string, string>();

        public IList<ReportDataSource> DataSources { get; } = new List<ReportDataSource>();
        public string ReportEmbeddedResource { get; set; }
        public string DisplayName { get; set; }

        // The parameter names the report definition declares.
        public IList<string> DeclaredParameters()
        {
            return Definition().Descendants().Where(e => e.Name.LocalName == "ReportParameter")
                .Select(e => (string)e.Attribute("Name")).ToList();
        }

        XDocument Definition()
        {
            foreach (var assembly in AppDomain.CurrentDomain.GetAssemblies())
            {
                if (assembly.IsDynamic || !assembly.GetManifestResourceNames().Contains(ReportEmbeddedResource)) continue;
                using (var stream = assembly.GetManifestResourceStream(ReportEmbeddedResource))
                    return XDocument.Load(stream);
            }
            throw new FileNotFoundException("The report definition '" + ReportEmbeddedResource + "' was not found.");
        }

        public void SetParameters(IEnumerable<ReportParameter> parameters)
        {
            var declared = DeclaredParameters();
            foreach (var p in parameters)
            {
                if (!declared.Contains(p.Name))
                    throw new ArgumentException("The report parameter '" + p.Name + "' is not declared in '" + ReportEmbeddedResource + "'.");
                values[p.Name] = p.Value;
            }
        }

        /// <summary>
        /// Does nothing here; the ReportViewer library's method releases the sandbox application
        /// domain that the local report runs in.
        /// </summary>
        public void ReleaseSandboxAppDomain()
        {
        }

        // The report as plain text: its name, each declared parameter, then each data source's rows.
        public string Render()
        {
            // The library's LocalReport.Render takes a format name and returns a byte array; this
            // one takes no format and returns plain text.
            var text = new StringBuilder();
            text.AppendLine(DisplayName);
            foreach (var name in DeclaredParameters())
                text.AppendLine(name + ": " + (values.TryGetValue(name, out var v) ? v : ""));
            foreach (var source in DataSources)
            {
                text.AppendLine("[" + source.Name + "]");
                foreach (var row in Rows(source.Value))
                    text.AppendLine(string.Join(" | ", row));
            }
            return text.ToString();
        }

        static IEnumerable<IEnumerable<string>> Rows(object source)
        {
            IEnumerable list;
            try
            {
                list = source is IListSource listSource ? listSource.GetList() : source as IEnumerable;
            }
            catch (ArgumentException)
            {
                // A BindingSource whose DataMember is not in the loaded data set has no rows.
                yield break;
            }
            if (list == null) yield break;
            foreach (var item in list)
            {
                if (item is DataRowView view)
                    yield return view.Row.ItemArray.Select(Cell);
                else
                    yield return new[] { Cell(item) };
            }
        }

        static string Cell(object value)
        {
            return value is byte[] bytes ? "(" + bytes.Length + " bytes)" : Convert.ToString(value);
        }
    }

    public class ReportViewer : UserControl
    {
        readonly TextBox page = new TextBox { Multiline = true, ReadOnly = true, Dock = DockStyle.Fill, ScrollBars = ScrollBars.Both, WordWrap = false };

        public ReportViewer()
        {
            Controls.Add(page);
        }

        public LocalReport LocalReport { get; } = new LocalReport();
        /// <summary>
        /// Stored but never read here, so setting it has no effect on the text shown, unlike in the
        /// library's viewer.
        /// </summary>
        public ZoomMode ZoomMode { get; set; }
        public DisplayMode DisplayMode { get; private set; }

        // What RefreshReport last rendered.
        public string RenderedText => page.Text;

        public void SetDisplayMode(DisplayMode mode)
        {
            // Only records the mode; the library's viewer also switches what it displays to print
            // layout.
            DisplayMode = mode;
        }

        public void RefreshReport()
        {
            // Renders at once on the calling thread; the library's viewer processes the report in
            // the background.
            page.Text = LocalReport.Render().Replace("\r\n", "\n").Replace("\n", Environment.NewLine);
        }
    }
}
