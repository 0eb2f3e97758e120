// Stand-in for CrystalDecisions.CrystalReports.Engine: report documents and classes, their sections and text objects. There are no report designs: a report shows the text objects its code sets and the rows of the DataSet bound to it, and leaves out what its code suppresses.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
        private ReportDefinition definition;
        private DataSet dataSource;

        public ReportDefinition ReportDefinition
        {
            get
            {
                if (definition == null)
                {
                    definition = new ReportDefinition();
                    // The section properties of a report class fetch sections by position; their
                    // names tell the details (Section3) and the group headers apart.
                    foreach (var p in GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance)
                                 .Where(p => p.PropertyType == typeof(Section) && p.GetIndexParameters().Length == 0)
                                 .OrderBy(p => p.MetadataToken))
                        ((Section)p.GetValue(this)).Name = p.Name;
                }
                return definition;
            }
        }

        public void SetDataSource(DataSet dataSet)
        {
            dataSource = dataSet;
        }

        public Stream ExportToStream(ExportFormatType formatType)
        {
            var rendered = Render();
            byte[] bytes = formatType == ExportFormatType.PortableDocFormat
                ? PdfWriter.Write(rendered, 0, 0)
                : SpreadsheetWriter.Write(rendered);
            return new MemoryStream(bytes, false);
        }

        /// <summary>Writes the rendered report as PDF files, one a copy, to the spool folder
        /// named by the CRYSTAL_SPOOL_FOLDER environment variable (default: CrystalSpool under the
        /// temp path). Start and end page 0 take every page.</summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            string folder = Environment.GetEnvironmentVariable("CRYSTAL_SPOOL_FOLDER");
            if (string.IsNullOrEmpty(folder))
                folder = Path.Combine(Path.GetTempPath(), "CrystalSpool");
            Directory.CreateDirectory(folder);
            byte[] pdf = PdfWriter.Write(Render(), startPageN, endPageN);
            string stem = GetType().Name + "-" + DateTime.Now.ToString("yyyyMMdd-HHmmss") + "-" + Guid.NewGuid().ToString("N").Substring(0, 8);
            for (int copy = 1; copy <= Math.Max(nCopies, 1); copy++)
                File.WriteAllBytes(Path.Combine(folder, stem + "-" + copy + ".pdf"), pdf);
        }

        /// <summary>Lets go of the bound data and the report's layout.</summary>
        public void Close()
        {
            dataSource = null;
            definition = null;
        }

        internal RenderedReport Render()
        {
            var def = ReportDefinition;
            var report = new RenderedReport { Title = GetType().Name };
            report.Headings.AddRange(def.ReportObjects.OfType<TextObject>()
                .Select(t => t.Text).Where(t => !string.IsNullOrEmpty(t)));
            if (dataSource == null) return report;
            // With no design to name group fields, group level N groups on the table's Nth
            // column; with the details suppressed the report shows only its groups' values.
            int groups = def.Sections.Count(s => (s.Name ?? "").StartsWith("GroupHeaderSection") && !s.SectionFormat.EnableSuppress);
            foreach (var t in dataSource.Tables.Cast<DataTable>().Where(t => t.Rows.Count > 0))
            {
                if (!def.Sections.DetailsSuppressed)
                    report.Tables.Add(t);
                else if (groups > 0)
                    report.Tables.Add(t.DefaultView.ToTable(true, t.Columns.Cast<DataColumn>().Take(groups).Select(c => c.ColumnName).ToArray()));
            }
            return report;
        }
    }

    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
        public virtual bool NewGenerator { get; set; }
        public virtual string FullResourceName { get; set; }
    }

    public class ReportDefinition
    {
        public Sections Sections { get; } = new Sections();
        public ReportObjects ReportObjects { get; } = new ReportObjects();
    }

    public class Sections : IEnumerable<Section>
    {
        private readonly List<Section> items = new List<Section>();

        public Section this[int index]
        {
            get
            {
                while (items.Count <= index)
                    items.Add(new Section());
                return items[index];
            }
        }

        internal bool DetailsSuppressed => items.Any(s => s.Name == "Section3" && s.SectionFormat.EnableSuppress);

        public IEnumerator<Section> GetEnumerator() => items.GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => items.GetEnumerator();
    }

    public class Section
    {
        internal string Name { get; set; }
        public SectionFormat SectionFormat { get; } = new SectionFormat();
    }

    public class SectionFormat
    {
        public bool EnableSuppress { get; set; }
    }

    /// <summary>The report's objects by name. With no design to hold them, a text object comes
    /// into being when the code first asks for it, and the report shows it in that order.</summary>
    public class ReportObjects : IEnumerable<ReportObject>
    {
        private readonly List<ReportObject> items = new List<ReportObject>();

        public ReportObject this[string name]
        {
            get
            {
                var found = items.FirstOrDefault(o => string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase));
                if (found == null)
                {
                    found = new TextObject(name);
                    items.Add(found);
                }
                return found;
            }
        }

        public IEnumerator<ReportObject> GetEnumerator() => items.GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => items.GetEnumerator();
    }

    public abstract class ReportObject
    {
        protected ReportObject(string name) { Name = name; }
        internal string Name { get; }
    }

    public class TextObject : ReportObject
    {
        internal TextObject(string name) : base(name) { }
        public string Text { get; set; } = "";
    }
}
