// The obfuscator's call proxies that only Index.aspx.cs (RptKarotBasincDeneyGrafiksiz) calls: each stands for the one
// member its caller shows; they hide no data.
using Cyritia.DataSets;

namespace Helpers
{
    internal static class QueryMarker
    {
        public static void Apply(DsGrafik.vwGrafikKarotRow row, double value) { row.Ortalama = (decimal)value; }
    }

    internal static class SessionIndex
    {
        public static double GetValue(KeyedAverage<string, double> average) { return average.Value; }
    }

    internal static class SlotHolder123
    {
        public static string GetKey(KeyedAverage<string, double> average) { return average.Key; }
    }

    internal static class SlotHolder086
    {
        public static string GetValue(DsGrafik.vwGrafikKarotRow row) { return row.RaporNo; }
    }
}
