// Stand-in for the Crystal Reports engine and viewer: the CrystalDecisions.Shared types the
// program uses (page margins, paper size, and the two types the typed-report wrappers name).
namespace CrystalDecisions.Shared
{
    /// <summary>Page margins in twips (1/1440 inch).</summary>
    public struct PageMargins
    {
        public int leftMargin;
        public int topMargin;
        public int rightMargin;
        public int bottomMargin;

        public PageMargins(int leftMargin, int topMargin, int rightMargin, int bottomMargin)
        {
            this.leftMargin = leftMargin;
            this.topMargin = topMargin;
            this.rightMargin = rightMargin;
            this.bottomMargin = bottomMargin;
        }
    }

    /// <summary>
    /// Paper size by its Windows paper number (the same numbers as
    /// System.Drawing.Printing.PaperKind); 0 keeps the printer's own paper.
    /// </summary>
    public enum PaperSize
    {
        DefaultPaperSize = 0
    }

    /// <summary>Named by the typed-report wrappers' ToolboxBitmap attribute only.</summary>
    public class ExportOptions
    {
    }

    /// <summary>Passed to ICachedReport.GetCustomizedCacheKey.</summary>
    public class RequestContext
    {
    }
}
