using System;
using Helpers;
using Cyritia.DataSets;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeneyGrafiksiz : BaseReport
    {
        /// <summary>
        /// Holds averaged values per group key for the current group.
        /// </summary>
        private sealed class GroupState
        {
            public KeyedAverage<string, double> Values;

            public GroupState()
            {
            }

            public void ApplyValue(DsGrafik.vwGrafikKarotRow t)
            {
                try
                {
                    // The group's value is converted to double before being applied to row t.
                    QueryMarker.Apply(t, ConvertHelper.ToDouble(SessionIndex.GetValue(Values)));
                }
                catch (Exception exception)
                {
                    ErrorReporter.Insert(exception, this, t);
                    // A bare throw keeps the original stack trace, so callers see the failure
                    // after it is logged.
                    throw;
                }
            }

            public bool MatchesValue(DsGrafik.vwGrafikKarotRow t)
            {
                try
                {
                    return SlotHolder002.AreEqual(InstanceHolder138.GetValue(SlotHolder086.GetValue(t)), SlotHolder123.GetKey(Values));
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
