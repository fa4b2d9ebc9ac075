/*
 * Three small nested predicate classes for this report. Each holds one public field that must be
 * assigned before its match method is called. RowFilter compares a DataPoint's Id with the
 * converted AnmaCap of its row. ChartNameFilter and ChartPrintState compare chart names by ordinal
 * string equality. Any exception is logged with the instance and the argument, then rethrown.
 */
using System;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;

namespace Cyritia.Reports.Celik
{
    /// <summary>
    /// Çelik Çubuk Deney Raporu
    /// </summary>
    public partial class RptCelikCubukDeney : BaseReport
    {
        private sealed class RowFilter
        {
            public DsGrafik.vwGrafikCelikRow row;

            public RowFilter()
            {
            }

            public bool Matches(DataPoint point)
            {
                try
                {
                    // If row or point is null, this line throws, and the catch below logs and
                    // rethrows the exception.
                    return point.Id == ConvertHelper.ToValue(row.AnmaCap);
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, point);
                    throw;
                }
            }
        }

        internal sealed class ChartNameFilter
        {
            public string exChartName;

            public ChartNameFilter()
            {
            }

            public bool MatchesChartName(DevExpress.XtraReports.UI.XRChart chart)
            {
                try
                {
                    // The static string.Equals is ordinal and case-sensitive, and two null names
                    // count as equal. A null chart throws.
                    return string.Equals(chart.Name, exChartName);
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, chart);
                    throw;
                }
            }
        }

        internal sealed class ChartPrintState
        {
            public XRChart chart;

            public ChartPrintState()
            {
            }

            public bool MatchesSeries(ChartPageData page)
            {
                try
                {
                    // Same null rules as MatchesChartName, with the operands reversed: a null page
                    // or a null chart field throws.
                    return string.Equals(page.ChartName, chart.Name);
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, page);
                    throw;
                }
            }
        }
    }
}
