// The obfuscator's call proxies: each static class stands for the one .NET member its callers show (see the
// plain twins of the parsers); they hide no data. The ones only ChartBuilder.Series.cs calls are in FormsHelper.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
using DevExpress.Charts.Native;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;

namespace Helpers
{

    internal static class PulseCache
    {
        public static string Invoke(string path) { return Path.GetFileName(path); }
    }

    internal static class Holder002
    {
        public static bool Invoke(string path) { return File.Exists(path); }
    }

    internal static class LocaleCache
    {
        public static string Invoke(string path, Encoding encoding) { return File.ReadAllText(path, encoding); }
    }

    internal static class SharedHolder021
    {
        public static Encoding Invoke() { return Encoding.UTF8; }
    }

    internal static class SingletonHolder013
    {
        public static string Invoke() { return Environment.NewLine; }
    }

    internal static class Holder086
    {
        public static string Apply(Exception e) { return e.Message; }
    }

    internal static class InstanceHolder109
    {
        public static string Invoke(string format, object[] args) { return string.Format(format, args); }
    }

    internal static class InstanceHolder95
    {
        public static double Invoke(decimal value) { return (double)value; }
    }

    public static class InstanceHolder138
    {
        public static string Apply(string text) { return text.Trim(); }

        public static string InvokeOn(string text) { return text.Trim(); }

        public static string GetValue(string text) { return text.Trim(); }
    }

    public static class SlotHolder002
    {
        public static bool Invoke(string a, string b) { return a == b; }

        public static bool AreEqual(string a, string b) { return string.Equals(a, b); }
    }

    public static class SharedHolder084
    {
        public static int InvokeOn(DataPoint point) { return point.Id; }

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

namespace FormsHelper
{
    using Helpers;

    internal static class MapperProvider
    {
        public static bool Invoke(string text) { return string.IsNullOrEmpty(text); }
    }

    internal static class ExportSet
    {
        public static void InvokeOn(List<DataPoint> list) { list.Clear(); }
    }

    internal static class SearchCache
    {
        public static void InvokeOn(List<DataPoint> list, DataPoint point) { list.Add(point); }
    }

    internal static class SlotHolder037
    {
        public static void InvokeOn(List<int> list, int value) { list.Add(value); }
    }

    internal static class SingletonHolder115
    {
        public static int InvokeOn(List<int> list) { return list.Count; }
    }

    internal static class StyleMarker
    {
        public static string[] InvokeOn(string text, string[] separators, StringSplitOptions options) { return text.Split(separators, options); }
    }

    internal static class GatewayReader
    {
        public static decimal Invoke(decimal value, decimal divisor) { return decimal.Divide(value, divisor); }
    }

    internal static class AuditProvider
    {
        public static string InvokeOn(string text, string oldValue, string newValue) { return text.Replace(oldValue, newValue); }
    }

    internal static class BatchMarker
    {
        public static string InvokeOn(string text, char oldChar, char newChar) { return text.Replace(oldChar, newChar); }
    }

    internal static class SignatureCache
    {
        public static string Invoke(string format, object arg0, object arg1) { return string.Format(format, arg0, arg1); }
    }

    internal static class SlotHolder060
    {
        public static string Invoke(string format, object arg0) { return string.Format(format, arg0); }
    }

    internal static class SlotHolder032
    {
        public static Exception Invoke(string message) { return new Exception(message); }
    }

    internal static class StringArrayLengthReader
    {
        public static long GetLength(string[] array) { return array.LongLength; }
    }

    internal static class RequestBook
    {
        public static bool InvokeOn(string text, string value) { return text.Equals(value); }
    }

    internal static class TitleMarker
    {
        public static double InvokeOn(DataPoint point) { return point.Zaman; }
    }

    internal static class DefaultHolder064
    {
        public static double InvokeOn(DataPoint point) { return point.Yuk; }
    }

    internal static class Holder044
    {
        public static int InvokeOn(DataPoint point) { return point.Index; }
    }

    internal static class SharedHolder141
    {
        public static int InvokeOn(DataPoint point) { return point.Index; }
    }

    internal static class LayoutPool
    {
        public static string InvokeOn(DataPoint point) { return point.DosyaPath; }
    }

    internal static class InstanceHolder110
    {
        public static void InvokeOn(DataPoint point, int value) { point.Id = value; }
    }

    internal static class SlotHolder065
    {
        public static void InvokeOn(DataPoint point, double value) { point.Yuk = value; }
    }

    internal static class SlotHolder142
    {
        public static void InvokeOn(DataPoint point, double value) { point.Zaman = value; }
    }

    internal static class InstanceHolder128
    {
        public static void InvokeOn(DataPoint point, string value) { point.DosyaPath = value; }
    }

    internal static class SyncBook
    {
        public static int Invoke(ref KeyValuePair<int, int> pair) { return pair.Key; }
    }

    internal static class InstanceHolder15
    {
        public static int Invoke(ref KeyValuePair<int, int> pair) { return pair.Value; }
    }

    internal static class InstanceHolder39
    {
        public static double Invoke(ref KeyValuePair<int, double> pair) { return pair.Value; }
    }

    internal static class SingletonHolder024
    {
        public static int Invoke(ref KeyValuePair<int, double> pair) { return pair.Key; }
    }

    internal static class StreamSet
    {
        public static double[] InvokeOn(ISeriesPoint point) { return point.Values; }
    }

    internal static class SingletonHolder011
    {
        public static bool Invoke(char c) { return char.IsLetterOrDigit(c); }
    }

    internal static class SharedHolder133
    {
        public static bool Invoke(char c) { return char.IsPunctuation(c); }
    }

    internal static class Holder006
    {
        public static string Invoke(string a, string b) { return string.Concat(a, b); }
    }

    internal static class SharedHolder036
    {
        public static string Invoke(ref char c, IFormatProvider provider) { return c.ToString(provider); }
    }

    internal static class SingletonHolder049
    {
        public static IFormatProvider Invoke() { return CultureInfo.CurrentCulture; }
    }
}
