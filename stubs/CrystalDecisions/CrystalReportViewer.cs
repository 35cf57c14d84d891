// Stand-in for the Crystal Reports engine and viewer: the viewer control. It shows the first
// page of its report, drawn as the printer gets it, and prints the report.
using System.Drawing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        private const int Border = 10;
        private object reportSource;
        private Bitmap page;

        public CrystalReportViewer()
        {
            AutoScroll = true;
            DoubleBuffered = true;
            BackColor = SystemColors.ControlDark;
        }

        public int ActiveViewIndex { get; set; }
        public bool DisplayGroupTree { get; set; }
        public bool ShowExportButton { get; set; }
        public bool ShowGroupTreeButton { get; set; }
        public bool ShowPrintButton { get; set; }
        public bool ShowRefreshButton { get; set; }
        public bool ShowTextSearchButton { get; set; }

        /// <summary>The ReportDocument to show; its page is drawn when the viewer is first painted.</summary>
        public object ReportSource
        {
            get { return reportSource; }
            set
            {
                reportSource = value;
                ClearPage();
                Invalidate();
            }
        }

        /// <summary>Prints the whole report to the report's printer.</summary>
        public void PrintReport()
        {
            ReportDocument document = reportSource as ReportDocument;
            if (document != null)
                document.PrintToPrinter(1, false, 0, 0);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            ReportDocument document = reportSource as ReportDocument;
            if (document == null)
                return;
            if (page == null)
            {
                page = document.RenderFirstPage();
                AutoScrollMinSize = new Size(page.Width + 2 * Border, page.Height + 2 * Border);
            }
            e.Graphics.DrawImage(page, AutoScrollPosition.X + Border, AutoScrollPosition.Y + Border, page.Width, page.Height);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                ClearPage();
            base.Dispose(disposing);
        }

        private void ClearPage()
        {
            if (page != null)
            {
                page.Dispose();
                page = null;
            }
        }
    }
}
