/*
 * Fills a report chart with one swift-plot line per IndexMap pair, taking that line's points from
 * parameter.Points, and labels each line with a coloured callout at its last positive point. The
 * axis setup afterwards reads all of parameter.Points again: the distinct Ids build the X title,
 * and the largest Zaman and Yuk values fix the axis ranges. ReportSettings.Current decides the
 * palette and whether the title spans two lines. A secondary Y axis is scaled from the largest
 * value and parameter.Area.
 */
using DevExpress.Charts.Native;
using DevExpress.Utils;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.Linq;

namespace Helpers
{
    public partial class ChartBuilder
    {
        /// <summary>
        /// Rebuilds the chart from scratch on each call. parameter.Points must not be empty: Max and
        /// the trailing-character Remove below throw on an empty list.
        /// </summary>
        public static void BuildChartSeries(ref XRChart chart1, ChartPageData parameter)
        {
            chart1.Legend.Visibility = DefaultBoolean.False;
            // Clearing first keeps series from an earlier call from piling up, since this method
            // adds every line again.
            chart1.Series.Clear();
            // This is the default palette; the monochrome branch below replaces it.
            chart1.PaletteName = "污染物浓度变化曲线";

            if (ReportSettings.Current.Monochrome)
            {
                // Every entry is black, so in monochrome all lines and callout backgrounds are
                // black, and the white callout text stays readable. A rebuild finds the palette
                // already registered.
                var _Palette = new Palette("Grayscale");
                _Palette.Add(Color.Black);
                _Palette.Add(Color.Black);
                _Palette.Add(Color.Black);
                if (chart1.PaletteRepository["Grayscale"] == null)
                {
                    chart1.PaletteRepository.Add("Grayscale", _Palette);
                }
                chart1.PaletteName = "Grayscale";
            }

            foreach (KeyValuePair<int, int> item in parameter.IndexMap)
            {
                Series series = new Series(string.Format("{0}", item.Value), ViewType.SwiftPlot);
                series.ArgumentDataMember = "Argument";
                series.ArgumentScaleType = ScaleType.Numerical;
                series.LegendText = item.Value.ToString(CultureInfo.CurrentCulture);
                series.ShowInLegend = true;
                series.ValueScaleType = ScaleType.Numerical;
                series.ValueDataMembers.AddRange((new string[] { "/mg/m3" }));
                int index = chart1.Series.Add(series);
                // A point belongs to a line only when both its Id and Index match the dictionary
                // pair.
                var list = parameter.Points.Where(r => r.Id == item.Key && r.Index == item.Value).ToArray();
                // Each point takes Zaman as its argument and Yuk as its value.
                chart1.Series[index].Points.AddRange(list.Select(r => new SeriesPoint(r.Zaman, r.Yuk)).ToArray());

                // Last with a predicate throws InvalidOperationException when nothing matches, so
                // each IndexMap pair needs at least one matching point with a positive value.
                SeriesPoint labelPoint = (SeriesPoint)((IEnumerable<ISeriesPoint>)series.Points).Last(HasPositiveValue);
                // The IndexMap value serves as both the annotation name and its visible text.
                TextAnnotation txA = labelPoint.Annotations.AddTextAnnotation(item.Value.ToString(), item.Value.ToString());
                txA.ShapeKind = ShapeKind.Ellipse;
                txA.Border.Visibility = DefaultBoolean.False;
                txA.TextColor = Color.White;
                txA.ConnectorStyle = AnnotationConnectorStyle.Tail;
                txA.Font = new Font(txA.Font.FontFamily, 7f);
                // Anchored to the point that holds it, the last one with a positive value.
                txA.AnchorPoint = new SeriesPointAnchorPoint(labelPoint);
                // Entries are requested for the current series count, so the index of the series
                // just added is always inside the array and the callout takes that line's colour.
                PaletteEntry[] entries = chart1.GetPaletteEntries(chart1.Series.Count);
                txA.BackColor = entries[chart1.Series.IndexOf(series)].Color;
                // The callout sits at a 45 degree angle from its point, joined by a connector of
                // length 10.
                int temp = 45;
                RelativePosition relativePosition = new RelativePosition();
                relativePosition.Angle = temp;
                relativePosition.ConnectorLength = 10;
                txA.ShapePosition = relativePosition;
            }
            // Distinct keeps the first-seen order of Ids, so the title lists them in the order
            // they appear in Points.
            var ids = parameter.Points.Select(r => r.Id.ToString()).Distinct();
            string labels = ids.Aggregate("", JoinWithSuffix);
            // Only the final character of the aggregated string is dropped.
            labels = labels.Remove(labels.Length - 1);
            // Integer division: for a 5-character label string this is 5/2 + 9 = 11 spaces.
            string padding = "".PadLeft(labels.Length / 2 + PercentAxisTitle.Length, ' ');
            // These maxima cover every point in Points, including any whose Id and Index match no
            // IndexMap pair.
            double maxArgument = parameter.Points.Max(r => r.Zaman);
            double maxValue = parameter.Points.Max(r => r.Yuk);

            SwiftPlotDiagram diagram = (SwiftPlotDiagram)chart1.Diagram;
            diagram.AxisX.Label.Font = new Font(diagram.AxisX.Label.Font.FontFamily, 7f);
            // Without the multi-line setting the Ids are not shown; labels then only sets the
            // width of the padding.
            if (ReportSettings.Current.MultiLineTitle)
            {
                diagram.AxisX.Title.Text = string.Format("{0}{2}{1}{3}", PercentAxisTitle, padding, Environment.NewLine, labels);
            }
            else
            {
                diagram.AxisX.Title.Text = string.Format("{0}{1}", PercentAxisTitle, padding);
            }
            diagram.AxisX.Title.Alignment = StringAlignment.Center;
            diagram.AxisX.Title.Font = new Font(diagram.AxisX.Title.Font.FontFamily, 6f);
            diagram.AxisX.Title.Visibility = DefaultBoolean.True;
            // One grid step (3) past the largest elongation: a maximum of 12 gives a range of 0 to 15.
            diagram.AxisX.WholeRange.MaxValue = maxArgument + 3;
            diagram.AxisX.WholeRange.MinValue = 0;
            diagram.AxisX.NumericScaleOptions.GridSpacing = 3;
            diagram.AxisX.GridLines.Visible = true;
            // With auto range off and zero side margins, the visible X span follows the fixed
            // whole range instead of the data.
            diagram.AxisX.VisualRange.Auto = false;
            diagram.AxisX.VisualRange.SideMarginsValue = 0;

            diagram.AxisY.Label.Font = new Font(diagram.AxisY.Label.Font.FontFamily, 7f);
            diagram.AxisY.Title.Text = string.Format("速度/m/s{0}", parameter.Name);
            diagram.AxisY.Title.Font = new Font(diagram.AxisY.Title.Font.FontFamily, 7f);
            diagram.AxisY.Title.Visibility = DefaultBoolean.True;
            diagram.AxisY.GridLines.Visible = true;
            diagram.AxisY.WholeRange.AlwaysShowZeroLevel = false;
            diagram.AxisY.WholeRange.Auto = false;
            // One grid step (100) above the highest stress: 250 gives 0 to 350.
            diagram.AxisY.WholeRange.SetMinMaxValues(0, maxValue + 100);
            diagram.AxisY.WholeRange.SideMarginsValue = 0;
            diagram.AxisY.NumericScaleOptions.GridSpacing = 100;

            SwiftPlotDiagramSecondaryAxisY secondaryAxisY = new SwiftPlotDiagramSecondaryAxisY("直径/mm");
            secondaryAxisY.Label.Font = new Font(secondaryAxisY.Label.Font.FontFamily, 7f);
            secondaryAxisY.Title.Text = "直径/mm";
            secondaryAxisY.Title.Font = new Font(secondaryAxisY.Title.Font.FontFamily, 7f);
            secondaryAxisY.Title.Visibility = DefaultBoolean.True;
            secondaryAxisY.WholeRange.AlwaysShowZeroLevel = false;
            secondaryAxisY.WholeRange.Auto = false;
            // With maxValue 250 and an Area of 40, the maximum is 250*40/1000 + 5 = 15.
            secondaryAxisY.WholeRange.MaxValue = maxValue * parameter.Area / 1000 + 5;
            secondaryAxisY.WholeRange.MinValue = 0;
            diagram.AxisY.VisualRange.SideMarginsValue = 0.5;
            secondaryAxisY.NumericScaleOptions.GridSpacing = 10;
            secondaryAxisY.GridLines.Visible = false;
            secondaryAxisY.GridLines.MinorVisible = false;
            // Clearing first means repeated builds leave exactly one secondary axis. None of the
            // series built here is assigned to it, so it works as a scale derived from the primary
            // maximum.
            diagram.SecondaryAxesY.Clear();
            diagram.SecondaryAxesY.Add(secondaryAxisY);
        }
    }
}
