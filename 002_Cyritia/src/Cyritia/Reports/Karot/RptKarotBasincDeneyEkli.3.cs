namespace Cyritia.Reports.Karot
{
    using System;
    using System.Linq;

    using vwGrafikKarotRow = Cyritia.DataSets.DsGrafik.vwGrafikKarotRow;
    using Helpers;

    public partial class RptKarotBasincDeneyEkli : BaseReport
    {
        private static Func<IGrouping<string, vwGrafikKarotRow>, KeyedAverage<string, double>> GroupSelector;

        private sealed class IndexMatcher
        {
            public int index;
            public bool Matches(DataPoint t)
            {
                try
                {
                    // The points of the series numbered index (the readers leave RowIndex 0).
                    return t.Id == index && t.RowIndex == 0;
                }
                catch (Exception i)
                {
                    ErrorReporter.LogError(i, this, t);
                    throw;
                }
            }
        }

        private static KeyedAverage<string, double> BuildKeyedAverage(IGrouping<string, vwGrafikKarotRow> g)
        {
            try
            {
                // Every row of the test counts equally toward the average stored under its key.
                return new KeyedAverage<string, double>(g.Key, g.Average(t => t.BasincMukavemeti));
            }
            catch (Exception i)
            {
                ErrorReporter.LogError(i, g);
                throw;
            }
        }

        private sealed class AverageApplier
        {
            public KeyedAverage<string, double> Average;
            public bool MatchesKey(vwGrafikKarotRow t)
            {
                try
                {
                    return t.Dosya.Trim() == Average.Key;
                }
                catch (Exception i)
                {
                    ErrorReporter.LogError(i, this, t);
                    throw;
                }
            }
            public void ApplyAverage(vwGrafikKarotRow t)
            {
                try
                {
                    t.Ortalama = Average.Value.ToDecimal();
                }
                catch (Exception i)
                {
                    ErrorReporter.LogError(i, this, t);
                    throw;
                }
            }
        }
    }
}
