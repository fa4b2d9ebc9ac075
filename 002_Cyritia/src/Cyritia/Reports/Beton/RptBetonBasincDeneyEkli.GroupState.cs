using System;
using Helpers;

namespace Cyritia.Reports.Beton
{
    public partial class RptBetonBasincDeneyEkli
    {
        /// <summary>
        /// The number one table row gives its chart points: RunSpecimenTest stamps a point with it, and
        /// MatchesSpecimenTest takes the points up to it.
        /// </summary>
        private sealed class GroupState
        {
            public int index;

            public void RunSpecimenTest(DataPoint d)
            {
                try
                {
                    d.Index = index;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this, d);
                    throw;
                }
            }

            public bool MatchesSpecimenTest(DataPoint d)
            {
                try
                {
                    return d.Index <= index;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this, d);
                    throw;
                }
            }
        }
    }
}
