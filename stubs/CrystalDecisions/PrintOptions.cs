// Stand-in for the Crystal Reports engine and viewer: the print settings PrintToPrinter applies.
using System.Drawing.Printing;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class PrintOptions
    {
        private PageMargins pageMargins;
        private string printerName = "";

        /// <summary>The margins in twips; a copy, changed through ApplyPageMargins.</summary>
        public PageMargins PageMargins
        {
            get { return pageMargins; }
        }

        public void ApplyPageMargins(PageMargins margins)
        {
            pageMargins = margins;
        }

        /// <summary>The printer queue; empty means the system's default printer.</summary>
        public string PrinterName
        {
            get { return printerName; }
            set { printerName = value ?? ""; }
        }

        /// <summary>A tray of the chosen printer, or null for the printer's default.</summary>
        public PaperSource CustomPaperSource { get; set; }

        public CrystalDecisions.Shared.PaperSize PaperSize { get; set; }
    }
}
