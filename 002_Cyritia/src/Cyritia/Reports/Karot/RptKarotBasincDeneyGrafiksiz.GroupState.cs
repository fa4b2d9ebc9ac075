/*
 * Wraps one keyed average so a report row can be matched to its key by trimmed RaporNo and given
 * the average as its Ortalama; both methods log any exception with the row, then rethrow it.
 */
using System;
using Helpers;
using Cyritia.DataSets;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeneyGrafiksiz : BaseReport
    {
        private sealed class GroupState
        {
            /// <summary>
            /// Must be assigned before either method runs, since the constructor leaves it null.
            /// </summary>
            public KeyedAverage<string, double> Values;

            public GroupState()
            {
            }

            public void ApplyValue(DsGrafik.vwGrafikKarotRow t)
            {
                try
                {
                    t.Ortalama = (decimal)ConvertHelper.ToDouble(Values.Value);
                }
                catch (Exception exception)
                {
                    ErrorReporter.Insert(exception, this, t);
                    throw;
                }
            }

            public bool MatchesValue(DsGrafik.vwGrafikKarotRow t)
            {
                try
                {
                    // Ordinal, case-sensitive comparison that trims only the row side, so row "R1
                    // " matches key "R1" but a key of "R1 " matches no row.
                    return string.Equals(t.RaporNo.Trim(), Values.Key);
                }
                catch (Exception exception)
                {
                    ErrorReporter.Insert(exception, this, t);
                    throw;
                }
            }
        }
    }
}
