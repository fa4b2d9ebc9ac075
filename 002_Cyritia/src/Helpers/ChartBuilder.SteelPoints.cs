/*
 * Each method turns a text file, read through ReadFileText and split on Environment.NewLine, into
 * a list of DataPoint objects. Each point carries the frequency as Id, the file path, a Zaman
 * value and a Yuk value divided by the circular area πd²/4 taken from the diameter. A non-empty
 * message from ReadFileText, or a row with the wrong field count, yields an empty list with
 * message set. LoadMeasurements rescales the points against referenceValue, CalculateSections
 * filters them through a SectionContext and turns Zaman into a percentage, and ReadSegments reads
 * tab-separated rows until the first malformed one.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace Helpers
{
    public partial class ChartBuilder
    {
        /// <summary>
        /// Data starts at line index 8. Reading stops at an empty row, at a zero first field past
        /// index 25, or at a zero second field past index 50. Rows whose first field is 5000 or
        /// less are skipped, but the index still advances.
        /// </summary>
        private static List<DataPoint> LoadMeasurements(string filePath, int frequency, double referenceValue, double diameter, out string message)
        {
            List<DataPoint> points = new List<DataPoint>();
            string text = ReadFileText(filePath, out message);
            if (!string.IsNullOrEmpty(message))
            {
                points.Clear();
                return points;
            }

            string[] lines = text.Split(new string[] { Environment.NewLine }, StringSplitOptions.None);
            // For example, diameter 2 gives an area of π ≈ 3.1416.
            double area = diameter * diameter * Math.PI / 4d;
            int lineIndex = 8;
            while (lineIndex < lines.Length)
            {
                string line = lines[lineIndex].Trim().Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454));
                string[] parts = line.Split(new string[] { ResourceStrings.GetMessage(51097) }, StringSplitOptions.RemoveEmptyEntries);
                if (parts.Length == 0)
                {
                    break;
                }
                if (lineIndex > 25 && Convert.ToDecimal(parts[0]) == 0m)
                {
                    break;
                }
                if (parts.Length != 2)
                {
                    points.Clear();
                    message = string.Format(ResourceStrings.GetMessage(51100), filePath, lineIndex);
                    return points;
                }
                if (lineIndex > 50 && Convert.ToDecimal(parts[1]) == 0m)
                {
                    break;
                }

                double reading = Convert.ToDouble(parts[0]);
                // Only readings above 5000 become points, so early zero rows that do not end the
                // loop are dropped here.
                if (reading > 5000d)
                {
                    DataPoint point = new DataPoint();
                    point.Id = frequency;
                    point.Yuk = reading / area;
                    point.Zaman = Convert.ToDouble(parts[1]);
                    point.DosyaPath = filePath;
                    points.Add(point);
                }
                lineIndex++;
            }

            // If no reading passed the threshold, the empty list is returned with a message
            // instead of being scaled.
            if (points.Count == 0)
            {
                message = string.Format(ResourceStrings.GetMessage(51203), filePath);
                return points;
            }

            ScaleAssigner scale = new ScaleAssigner();
            // The factor is referenceValue over the last point's Zaman, so referenceValue 10 and a
            // last Zaman of 4 give 2.5. Every point is then passed to scale.Apply.
            scale.Factor = referenceValue / points.Last().Zaman;
            points.ForEach(scale.Apply);
            return points;
        }

        private static List<DataPoint> CalculateSections(string filePath, int frequency, double percent, double diameter, double extraValue, double limit, decimal total, out string message)
        {
            SectionContext context = new SectionContext();
            context.Limit = limit;
            // total must be positive; zero and negative values each return an empty list with
            // their own message.
            if (total == 0m)
            {
                message = ResourceStrings.GetMessage(51345);
                return new List<DataPoint>();
            }
            if (total < 0m)
            {
                message = ResourceStrings.GetMessage(51477);
                return new List<DataPoint>();
            }
            // When SharedHolder096.Get() is true, a substring of the path is replaced before the
            // file is read.
            if (SharedHolder096.Get())
            {
                filePath = filePath.Replace(ResourceStrings.GetMessage(51615), ResourceStrings.GetMessage(51628));
            }

            List<DataPoint> points = new List<DataPoint>();
            double ratio = percent / 100d + 1d;
            double area = Math.PI * (diameter * diameter) / 4d;
            string text = ReadFileText(filePath, out message);
            if (!string.IsNullOrEmpty(message))
            {
                points.Clear();
                return points;
            }

            string[] lines = text.Split(new string[] { Environment.NewLine }, StringSplitOptions.None);
            int length = lines.Length;
            // The loop below indexes lines directly up to 998, so at least 999 lines are required.
            if (length < 999)
            {
                message = string.Format(ResourceStrings.GetMessage(51653), filePath, length);
                points.Clear();
                return points;
            }

            // This covers at most 980 rows, from index 19 to 998 inclusive.
            for (int lineIndex = 19; lineIndex < 999; lineIndex++)
            {
                string line = lines[lineIndex].Trim().Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454));
                string[] parts = line.Split(new string[] { ResourceStrings.GetMessage(51815) }, StringSplitOptions.RemoveEmptyEntries);
                // An empty row, or a short row whose first field is zero, ends the data. Any other
                // miscounted row discards everything read so far.
                if (parts.Length != 3)
                {
                    if (parts.Length == 0 || Convert.ToDecimal(parts[0]) == 0m)
                    {
                        break;
                    }
                    points.Clear();
                    message = string.Format(ResourceStrings.GetMessage(51820), filePath, lineIndex);
                    return points;
                }

                DataPoint point = new DataPoint();
                point.Id = frequency;
                point.Yuk = Math.Round(Convert.ToDouble(parts[1]) * 1000d / area, 2);
                point.Zaman = Convert.ToDouble(parts[0].Replace('.', ','));
                point.DosyaPath = filePath;
                points.Add(point);
            }

            context.Total = Convert.ToDouble(total);
            // The delegate is created on first use and cached in a static field for later calls.
            if (isValidRow == null)
            {
                isValidRow = new Predicate<DataPoint>(IsBelowLimit);
            }
            // The three removals run in order, and the context filters can rely on Total and Limit
            // already being set.
            points.RemoveAll(isValidRow);
            points.RemoveAll(context.MatchesFirstFilter);
            points.RemoveAll(context.MatchesSecondFilter);

            // Equals Total × 100 / percent.
            double baseline = context.Total / (ratio - 1d);
            int index = 0;
            foreach (DataPoint point in points)
            {
                point.OrgZaman = point.Zaman;
                point.Baseline = baseline;
                // With percent 10, ratio is 1.1 and a Total of 5 gives a baseline of 50. A raw
                // Zaman of 5 gives 55/55 × 1.1 = 1.1, which becomes 10.0. A raw Zaman of 0 gives
                // 1.0, which is not above 1, so it becomes 0.
                point.Zaman = (baseline + point.Zaman) / (baseline + context.Total) * ratio;
                if (point.Zaman > 1d)
                {
                    point.Zaman = (point.Zaman - 1d) * 100d;
                }
                else
                {
                    point.Zaman = 0d;
                }
                point.Zaman = Math.Round(point.Zaman, 1);
                // Index numbers the surviving points from 0 in list order, and the later index
                // lookups use it.
                point.Index = index++;
            }

            if (getZaman == null)
            {
                getZaman = new Func<DataPoint, double>(ReadArgumentSafe);
            }
            // Enumerable.Max needs a non-empty sequence, so at least one point must survive the
            // filters; otherwise it throws InvalidOperationException.
            context.MaxZaman = points.Max(getZaman);

            if (getCategoryIndex == null)
            {
                getCategoryIndex = new Func<DataPoint, int>(ReadIndexChecked);
            }
            // FirstOrDefault yields 0 when no point is a candidate, so a FirstIndex of 0 skips the
            // removal.
            context.FirstIndex = points.Where(context.IsFirstCandidate).Select(getCategoryIndex).FirstOrDefault();
            if (context.FirstIndex > 0)
            {
                points.RemoveAll(context.MatchesFirstIndex);
            }

            if (getYuk == null)
            {
                getYuk = new Func<DataPoint, double>(ReadValueLimit);
            }
            context.MaxYuk = points.Max(getYuk);

            if (getOrder == null)
            {
                getOrder = new Func<DataPoint, int>(ReadIndexLimit);
            }
            // Last throws when no point satisfies IsLastCandidate; otherwise the index of the
            // final candidate is used for the removals that follow.
            context.LastIndex = points.Where(context.IsLastCandidate).Select(getOrder).Last();
            points.RemoveAll(context.MatchesLastIndex);
            points.RemoveAll(context.MatchesFinalFilter);
            return points;
        }

        private static List<DataPoint> ReadSegments(string filePath, int frequency, double diameter, out string message)
        {
            List<DataPoint> points = new List<DataPoint>();
            double area = Math.PI * (diameter * diameter) / 4d;
            string text = ReadFileText(filePath, out message);
            if (!string.IsNullOrEmpty(message))
            {
                points.Clear();
                return points;
            }

            string[] lines = text.Split(new string[] { Environment.NewLine }, StringSplitOptions.None);
            // The first 22 lines are treated as header and skipped.
            string[] data = lines.Skip(22).ToArray();
            int rowIndex = 0;
            while (rowIndex < data.Length)
            {
                // Reading stops at the first row that does not split into exactly four
                // tab-separated fields, a blank trailing line included. Only fields 1 and 2 are
                // used.
                string[] parts = data[rowIndex].Split(new char[] { '\t' });
                if (parts.Length != 4)
                {
                    break;
                }

                DataPoint point = new DataPoint();
                point.Id = frequency;
                point.RowIndex = 0;
                // For example, field 1 "3.14" with diameter 2 gives 3.14 / π × 1000 ≈ 999.5.
                point.Yuk = Convert.ToDouble(parts[1].Replace('.', ',')) / area * 1000d;
                point.Zaman = Convert.ToDouble(parts[2].Replace('.', ','));
                point.DosyaPath = filePath;
                points.Add(point);
                rowIndex++;
            }
            return points;
        }
    }
}
