/*
 * Provides the LINQ helpers a chart report uses on its rows. One helper averages BasincMukavemeti
 * per group under the group key. Another copies that average into each row whose Dosya text equals
 * the key. Two filters pick chart data points by series Id and pick chart page data by page index
 * and chart name. Each nested class keeps the values it needs in public fields, which must be set
 * before its method is called. Every method logs any exception with its inputs through
 * ErrorReporter and rethrows it.
 */
namespace Cyritia.Reports.Karot
{
    using System;
    using System.Linq;
    using DevExpress.XtraReports.UI;

    using vwGrafikKarotRow = Cyritia.DataSets.DsGrafik.vwGrafikKarotRow;
    using CommonUtilities;
    using Helpers;

    public partial class RptKarotBasincDeney : BaseReport
    {
        /// <summary>
        /// Cached delegate to SelectValue, created on the first AverageByGroup call so that later
        /// groups reuse the same instance.
        /// </summary>
        private static Func<vwGrafikKarotRow, double> AverageSelector;

        /// <summary>
        /// Per-row value that AverageByGroup averages; it returns BasincMukavemeti unchanged.
        /// </summary>
        private static double SelectValue(vwGrafikKarotRow t)
        {
            try
            {
                {
                    return t.BasincMukavemeti;
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, t);
                throw;
            }
        }
        internal sealed class RowIndexFilter
        {
            public int index;
            /// <summary>
            /// Set index before calling this. For example, with index 3, a point with Id 3 and
            /// RowIndex 0 matches, while Id 3 with RowIndex 1, or Id 4, does not.
            /// </summary>
            public bool MatchesIndex(DataPoint t)
            {
                try
                {
                    bool f;
                    if (t.Id == index)
                    {
                        {
                            // Only points with RowIndex 0 match (the readers leave it 0), so the
                            // points of the series Id are taken.
                            f = t.RowIndex == 0;
                        }
                    }
                    else
                    {
                        {
                            f = false;
                        }
                    }
                    return f;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this, t);
                    throw;
                }
            }
        }
        /// <summary>
        /// Builds a key/average pair from one group, so rows with values 10 and 20 under key "A"
        /// give ("A", 15). An empty sequence makes Average throw, which is logged and rethrown
        /// here; groups made by GroupBy are never empty.
        /// </summary>
        internal static KeyedAverage<string, double> AverageByGroup(IGrouping<string, vwGrafikKarotRow> g)
        {
            try
            {
                if (AverageSelector == null)
                {
                    AverageSelector = SelectValue;
                }
                return new KeyedAverage<string, double>(g.Key, g.Average(AverageSelector));
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, g);
                throw;
            }
        }
        internal sealed class GroupValueBinder
        {
            /// <summary>
            /// Must be assigned before ApplyAverage or MatchesGroup runs, since both read it.
            /// </summary>
            public KeyedAverage<string, double> Average;
            public void ApplyAverage(vwGrafikKarotRow t)
            {
                try
                {
                    // Every row in the matching group gets the same group average, which
                    // overwrites its own Ortalama.
                    t.Ortalama = Average.Value.ToDecimal();
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this, t);
                    throw;
                }
            }
            public bool MatchesGroup(vwGrafikKarotRow t)
              {
                  try
                  {
                      // Rows are matched to the group by text, so Dosya must format exactly as the
                      // group key does.
                      return t.Dosya.ToString() == Average.Key;
                  }
                  catch (Exception ex)
                  {
                      ErrorReporter.LogError(ex, this, t);
                      throw;
                  }
              }
        }
        internal sealed class ChartPageFilter
        {
            public XRChart chart;
            public PrintOnPageEventArgs PrintArgs;
            /// <summary>
            /// Matches only data whose PageIndex equals the page now printing and whose ChartName
            /// equals this chart's Name. Set chart and PrintArgs before calling this.
            /// </summary>
            public bool MatchesChartPage(ChartPageData t)
            {
                try
                {
                    {
                        if (t.PageIndex == this.PrintArgs.PageIndex)
                        {
                            {
                                return t.ChartName == this.chart.Name;
                            }
                        }
                        else
                        {
                            {
                                return false;
                            }
                        }
                    }
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this, t);
                    throw;
                }
            }
        }
    }
}
