// Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer: a WinForms control that shows the report set as its ReportSource.
using System.Drawing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        private readonly TextBox page = new TextBox
        {
            Multiline = true,
            ReadOnly = true,
            WordWrap = false,
            ScrollBars = ScrollBars.Both,
            Dock = DockStyle.Fill,
            BackColor = Color.White,
            Font = new Font(FontFamily.GenericMonospace, 9f)
        };
        private object reportSource;

        public CrystalReportViewer()
        {
            Controls.Add(page);
        }

        public object ReportSource
        {
            get { return reportSource; }
            set
            {
                reportSource = value;
                // Only a ReportDocument shows; a report file path, which the real viewer opens,
                // shows blank.
                page.Text = value is ReportDocument report ? string.Join("\r\n", report.Render().Lines()) : "";
            }
        }
    }
}
