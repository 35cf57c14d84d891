// Stand-in for the Crystal Reports engine and viewer: the program imports the namespace
// CrystalDecisions.CrystalReports without using a type from it, so it only has to exist.
namespace CrystalDecisions.CrystalReports
{
    internal static class NamespaceMarker
    {
    }
}
