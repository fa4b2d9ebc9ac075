// One-member wrappers that some report code still calls: each static class stands for the one .NET member its callers
// show; they hide no data.
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;

namespace Helpers
{
    public static class InstanceHolder138
    {
        public static string GetValue(string text) { return text.Trim(); }
    }

    public static class SlotHolder002
    {
        public static bool AreEqual(string a, string b) { return string.Equals(a, b); }
    }

    public static class SharedHolder084
    {
        public static int Get(DataPoint point) { return point.Id; }

        public static int Invoke(DataPoint point) { return point.Id; }
    }

    internal static class SharedHolder096
    {
        // Switch for the path rewrite of CalculateSections; off unless the host turns it on.
        internal static bool Value;

        public static bool Get() { return Value; }
    }

    internal static class SharedHolder018
    {
        public static SeriesCollection Invoke(XRChart chart) { return chart.Series; }
    }

    internal static class JournalFactory
    {
        public static Series Invoke(SeriesCollection series, string name, ViewType viewType) { return series.Add(name, viewType); }
    }

    internal static class DefaultHolder085
    {
        public static Diagram Invoke(XRChart chart) { return chart.Diagram; }
    }

    internal static class ScaleCache
    {
        public static void Invoke(Diagram target, Diagram source) { target.Assign(source); }
    }

    internal static class SlotHolder011
    {
        public static void Invoke(XRChart chart, bool visible) { chart.Visible = visible; }
    }
}

// RptBetonBasincDeney.cs imports this namespace; nothing is left in it.
namespace FormsHelper
{
}
