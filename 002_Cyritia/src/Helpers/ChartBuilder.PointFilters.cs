/*
 * Nested helper classes that each hold caller-set state and expose predicate or update methods
 * over DataPoint values. A caller fills the fields first and then applies the methods point by
 * point, so each result depends on those fields being current. The predicates compare Yuk, Zaman
 * and Index against stored limits or extremes.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace Helpers
{
    public partial class ChartBuilder
    {
        private sealed class BandGroup
        {
            public BarTable owner;

            public double maxValue;

            public double minValue;

            /// <summary>
            /// Matches within an absolute tolerance of 1e-13, so maxValue should come from the
            /// points' own Yuk values.
            /// </summary>
            public bool IsMaxPoint(DataPoint point)
            {
                return Math.Abs(point.Yuk - maxValue) < 1e-13;
            }

            public bool IsMinPoint(DataPoint point)
            {
                // Zero or negative Yuk never counts as a minimum, even when minValue is zero.
                if (point.Yuk > 0d)
                {
                    return Math.Abs(point.Yuk - minValue) < 1e-13;
                }

                return false;
            }
        }

        private sealed class ScaleAssigner
        {
            public double Factor;

            /// <summary>
            /// Changes Zaman in place: with Factor 0.5, Zaman 10 becomes 5, and a second call
            /// compounds it to 2.5.
            /// </summary>
            public void Apply(DataPoint point)
            {
                point.Zaman = point.Zaman * Factor;
            }
        }

        private sealed class SectionContext
        {
            public double Total;

            public double MaxZaman;

            public int FirstIndex;

            public double MaxYuk;

            public int LastIndex;

            public double Limit;

            public bool MatchesFirstFilter(DataPoint point)
            {
                return point.Yuk > Limit;
            }

            public bool MatchesSecondFilter(DataPoint point)
            {
                return point.Zaman > Total;
            }

            /// <summary>
            /// Uses exact double equality, so MaxZaman must be a Zaman value taken from the points
            /// themselves.
            /// </summary>
            public bool IsFirstCandidate(DataPoint point)
            {
                return point.Zaman == MaxZaman;
            }

            public bool MatchesFirstIndex(DataPoint point)
            {
                return point.Index > FirstIndex;
            }

            public bool IsLastCandidate(DataPoint point)
            {
                return point.Yuk == MaxYuk;
            }

            public bool MatchesLastIndex(DataPoint point)
            {
                // Accepts only points after LastIndex whose Yuk is below the fixed bound of 420.
                if (point.Index > LastIndex)
                {
                    return point.Yuk < 420d;
                }

                return false;
            }

            public bool MatchesFinalFilter(DataPoint point)
            {
                return point.Yuk > Limit;
            }
        }

        private sealed class DictionaryFilter
        {
            public Dictionary<int, double> thresholds;

            /// <summary>
            /// thresholds must be set before calling. An index is free when it is absent or every
            /// entry for it is zero or negative; for example, {3: 0.0} leaves index 3 free.
            /// </summary>
            public bool IsFree(int index)
            {
                return !thresholds.Any(pair => pair.Value > 0d && pair.Key == index);
            }
        }
    }
}
