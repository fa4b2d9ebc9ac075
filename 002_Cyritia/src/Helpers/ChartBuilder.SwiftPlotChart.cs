/*
 * Builds a swift-plot chart with one line per entry of the page data's index map, plus optional
 * reference lines, and then fixes both axes and a secondary Y axis to ranges taken from the data.
 * Each map entry filters the shared point list into its own series, and a coloured callout is
 * pinned to that series' last point. Maximums of the same points then size the axes, so every
 * point counts toward the ranges, not only those that matched a series. The method clears what it
 * adds beforehand, so it can be run again on the same chart.
 */
using System;
using System.Drawing;
using System.Globalization;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;

namespace Helpers
{
    public partial class ChartBuilder
    {
        /// <summary>
        /// Fills the given chart from printData and throws if any index-map entry matches no
        /// points; the exception is logged first. By then the chart already holds the series and
        /// callouts built before the failing entry.
        /// </summary>
        public void BuildSwiftPlotChart(ref XRChart chart, ChartPageData printData)
        {
            chart.Legend.Visibility = DefaultBoolean.False;
            // Clearing the series and callouts lets the same chart be rebuilt without duplicate
            // lines or callouts.
            chart.Series.Clear();
            chart.Annotations.Clear();
            chart.AnnotationRepository.Clear();
            chart.PaletteName = ResourceStrings.GetMessage(47609);

            // This palette is registered under the same name it is then selected by, and it
            // replaces the palette chosen above. A rebuild finds it already registered.
            if (ReportSettings.Current.IsShowPaletteInBloodPressureChart)
            {
                Palette sysColorPalette = new Palette(ResourceStrings.GetMessage(47626));
                sysColorPalette.Add(new PaletteEntry(Color.Red));
                sysColorPalette.Add(new PaletteEntry(Color.Blue));
                sysColorPalette.Add(new PaletteEntry(Color.Green));
                Palette palette = sysColorPalette;
                if (chart.PaletteRepository[ResourceStrings.GetMessage(47626)] == null)
                {
                    chart.PaletteRepository.Add(ResourceStrings.GetMessage(47626), palette);
                }
                chart.PaletteName = ResourceStrings.GetMessage(47626);
            }

            // Each entry makes one series named and labelled by its Value, while its Key only sets
            // the callout angle below.
            foreach (var item in printData.IndexMap)
            {
                var holder = new KeyValueHolder();
                holder.expectedPair = item;
                var s = new Series(string.Format(ResourceStrings.GetMessage(47647), item.Value), ViewType.SwiftPlot);
                s.LegendTextPattern = ResourceStrings.GetMessage(47668);
                s.ArgumentScaleType = ScaleType.Numerical;
                s.CrosshairLabelPattern = item.Value.ToString(CultureInfo.InvariantCulture);
                s.ShowInLegend = true;
                s.ValueScaleType = ScaleType.Numerical;
                // The series is given a value data member, but its points are added directly below
                // rather than bound through a data source.
                s.ValueDataMembers.AddRange(new[] { ResourceStrings.GetMessage(47679) });
                chart.Series.Add(s);
                // The series is added to the chart before its points so that its index in
                // chart.Series is fixed for the colour lookup further down. The points kept are
                // those the holder's Matches accepts for this entry, each turned into a
                // SeriesPoint by ToSeriesPoint.
                s.Points.AddRange(printData.Points.Where(holder.Matches).Select(p => ToSeriesPoint(p)).ToArray());

                // An empty series is an error, because the callout below anchors on the last point
                // and there would be none to use.
                if (s.Points.Count == 0)
                {
                    var message = string.Format(ResourceStrings.GetMessage(47686), item.Value);
                    var exception = new Exception(message);
                    ExceptionDataSetter.SetData(exception, Convert.ToString(printData.Name), printData.Name);
                    Logger.WriteLog(exception);
                    throw exception;
                }

                //text message about blood pressure
                var textAnnotation = chart.AnnotationRepository.AddTextAnnotation();
                textAnnotation.ShapeKind = ShapeKind.Ellipse;
                textAnnotation.Border.Visibility = DefaultBoolean.False;
                textAnnotation.TextColor = Color.White;
                textAnnotation.ConnectorStyle = AnnotationConnectorStyle.Tail;
                textAnnotation.Text = item.Value.ToString(CultureInfo.InvariantCulture);
                textAnnotation.Font = new Font(textAnnotation.Font.FontFamily, 7f);
                // The callout sits on the series' last point, so it marks the end of the line.
                textAnnotation.AnchorPoint = new SeriesPointAnchorPoint(s.Points[s.Points.Count - 1]);
                // Entries are requested for every series present so far, and this series' own
                // index picks its colour. The callout background therefore matches the line it
                // labels.
                var paletteEntries = chart.GetPaletteEntries(chart.Series.Count);
                var color = paletteEntries[chart.Series.IndexOf(s)].Color;
                textAnnotation.BackColor = color;
                // The callout direction spreads entries by key, 20 degrees per step starting at
                // -60. Key 0 gives -60 and key 3 gives 0, while key 22 gives 380 and is clamped to
                // 360. Key -16 gives -380 and is clamped to -360.
                var angle = -60 + item.Key * 20;
                if (angle > 360)
                {
                    angle = 360;
                }
                if (angle < -360)
                {
                    angle = -360;
                }
                var port = new RelativePosition { Angle = angle, ConnectorLength = 10 };
                textAnnotation.ShapePosition = port;
                var index = chart.Annotations.Add(textAnnotation);
            }

            // The X axis range is based on the largest argument and the Y axis range on the
            // largest value, both taken over all points in printData.
            var maxSys = printData.Points.Max(p => ReadArgument(p));
            var maxDia = printData.Points.Max(p => ReadValue(p));

            if (ReportSettings.Current.IsShowAvgLineInBloodPressureChart)
            {
                // The averages use the checked readers, while the maximums above use the plain
                // ones.
                var avgSys = printData.Points.Average(p => ReadArgumentChecked(p));
                var avgDia = printData.Points.Average(p => ReadValueChecked(p));

                //the first
                var singleSys = new Series(ResourceStrings.GetMessage(47797), ViewType.SwiftPlot);
                singleSys.LegendTextPattern = ResourceStrings.GetMessage(47668);
                singleSys.ArgumentScaleType = ScaleType.Numerical;
                singleSys.CrosshairLabelPattern = ResourceStrings.GetMessage(47804);
                singleSys.ShowInLegend = false;
                singleSys.ValueScaleType = ScaleType.Numerical;
                var indexOfAvgSys = chart.Series.Add(singleSys);
                // The three points lie on the line y = 0.4x, running from the origin through the
                // average out to the maximum. With avgSys 120 and maxSys 150 they are (0,0),
                // (120,48) and (150,60).
                var pointSysAvg = new[] { new SeriesPoint(0, 0d), new SeriesPoint(avgSys, avgSys * 0.4), new SeriesPoint(maxSys, maxSys * 0.4) };
                chart.Series[indexOfAvgSys].Points.AddRange(pointSysAvg);
                // The view colour is Transparent, so this series is not drawn as a visible line.
                // Its middle point still serves as the anchor for the callout.
                var plotViewSysAvg = (SwiftPlotSeriesView)chart.Series[indexOfAvgSys].View;
                plotViewSysAvg.Color = Color.Transparent;
                //text messages
                var textAnnotationSbp = chart.AnnotationRepository.AddTextAnnotation(ResourceStrings.GetMessage(47813));
                textAnnotationSbp.ShapeKind = ShapeKind.Ellipse;
                textAnnotationSbp.Border.Visibility = DefaultBoolean.False;
                textAnnotationSbp.TextColor = Color.White;
                textAnnotationSbp.ConnectorStyle = AnnotationConnectorStyle.Tail;
                textAnnotationSbp.Text = ResourceStrings.GetMessage(47826);
                textAnnotationSbp.Font = new Font(textAnnotationSbp.Font.FontFamily, 6f);
                // Points[1] is the average point, so the label sits at the mean and not at the end
                // of the line.
                textAnnotationSbp.AnchorPoint = new SeriesPointAnchorPoint(chart.Series[indexOfAvgSys].Points[1]);
                textAnnotationSbp.Angle = 330;
                var portSbpAvg = new RelativePosition { Angle = 330, ConnectorLength = 20 };
                textAnnotationSbp.ShapePosition = portSbpAvg;
                var annotation = chart.Annotations.Add(textAnnotationSbp);


                //the second
                var singleDia = new Series(ResourceStrings.GetMessage(47847), ViewType.SwiftPlot);
                singleDia.LegendTextPattern = ResourceStrings.GetMessage(47668);
                singleDia.ArgumentScaleType = ScaleType.Numerical;
                singleDia.CrosshairLabelPattern = ResourceStrings.GetMessage(47854);
                singleDia.ShowInLegend = false;
                singleDia.ValueScaleType = ScaleType.Numerical;
                var indexOfAvg2 = chart.Series.Add(singleDia);
                // Adding 2 lengthens this line past the largest value before its end point is
                // computed.
                maxDia += 2;
                // Dividing the argument by 0.8 puts these points on y = 0.8x. With avgDia 80 and
                // maxDia 98, which becomes 100 after the +2, they are (0,0), (100,80) and
                // (125,100).
                var pointDiaAvg = new[] { new SeriesPoint(0, 0d), new SeriesPoint(avgDia / 0.8, avgDia), new SeriesPoint(maxDia / 0.8, maxDia) };
                chart.Series[indexOfAvg2].Points.AddRange(pointDiaAvg);
                var plotViewDiaAvg = (SwiftPlotSeriesView)chart.Series[indexOfAvg2].View;
                plotViewDiaAvg.Color = Color.Transparent;
                //text messages
                var textAnnotationDbpAvg = chart.AnnotationRepository.AddTextAnnotation(ResourceStrings.GetMessage(47863));
                textAnnotationDbpAvg.ShapeKind = ShapeKind.Ellipse;
                textAnnotationDbpAvg.Border.Visibility = DefaultBoolean.False;
                textAnnotationDbpAvg.TextColor = Color.White;
                textAnnotationDbpAvg.ConnectorStyle = AnnotationConnectorStyle.Tail;
                textAnnotationDbpAvg.Text = ResourceStrings.GetMessage(47876);
                textAnnotationDbpAvg.Font = new Font(textAnnotationDbpAvg.Font.FontFamily, 6f);
                // The anchor is again the middle, average point, and the callout is placed
                // straight to the left of it at angle -180.
                textAnnotationDbpAvg.AnchorPoint = new SeriesPointAnchorPoint(chart.Series[indexOfAvg2].Points[1]);
                textAnnotationDbpAvg.Angle = 309;
                var portDbpAvg = new RelativePosition { Angle = -180, ConnectorLength = 25 };
                textAnnotationDbpAvg.ShapePosition = portDbpAvg;
                var indexOfAnnoAvg2 = chart.Annotations.Add(textAnnotationDbpAvg);
            }

            // The primary Y axis range comes from this maximum, read through ReadValueSafe, not
            // from maxDia, which may have had 2 added.
            var maxValue = printData.Points.Max(p => ReadValueSafe(p));

            var diagram = (SwiftPlotDiagram)chart.Diagram;
            diagram.AxisX.Label.Font = new Font(diagram.AxisX.Label.Font.FontFamily, 7f);
            diagram.AxisX.Title.Text = ReportSettings.Current.IsPrintWithEnglishSystem
                ? string.Format(ResourceStrings.GetMessage(47897), printData.Name)
                : ResourceStrings.GetMessage(47932);
            diagram.AxisX.Title.Font = new Font(diagram.AxisX.Title.Font.FontFamily, 6f);
            diagram.AxisX.Title.Visibility = DefaultBoolean.True;
            // With automatic ranging off, the X axis runs from 0 to 10 past the largest argument.
            // For maxSys 150 it ends at 160, with grid lines every 15 units.
            diagram.AxisX.VisualRange.Auto = false;
            diagram.AxisX.VisualRange.SideMarginsValue = 0;
            diagram.AxisX.VisualRange.MaxValue = maxSys + 10;
            diagram.AxisX.VisualRange.MinValue = 0;
            diagram.AxisX.NumericScaleOptions.GridSpacing = 15;
            diagram.AxisX.GridLines.Visible = true;

            diagram.AxisY.Label.Font = new Font(diagram.AxisY.Label.Font.FontFamily, 7f);
            diagram.AxisY.Title.Text = ResourceStrings.GetMessage(47955);
            diagram.AxisY.Title.Font = new Font(diagram.AxisY.Title.Font.FontFamily, 7f);
            diagram.AxisY.Title.Visibility = DefaultBoolean.True;
            diagram.AxisY.GridLines.Visible = true;
            diagram.AxisY.WholeRange.AlwaysShowZeroLevel = false;
            diagram.AxisY.WholeRange.Auto = false;
            diagram.AxisY.WholeRange.MinValue = 0;
            // The Y axis likewise starts at 0 and ends 5 above the largest value, with a grid
            // every 5 units.
            diagram.AxisY.WholeRange.MaxValue = maxValue + 5;
            diagram.AxisY.WholeRange.SideMarginsValue = 0;
            diagram.AxisY.NumericScaleOptions.GridSpacing = 5;

            var diagram3 = new SwiftPlotDiagramSecondaryAxisY(ResourceStrings.GetMessage(48002));
            diagram3.Name = ResourceStrings.GetMessage(48023);
            diagram3.Label.Font = new Font(diagram3.Label.Font.FontFamily, 7f);
            diagram3.Title.Text = ResourceStrings.GetMessage(48028);
            diagram3.Title.Font = new Font(diagram3.Title.Font.FontFamily, 7f);
            diagram3.Title.Visibility = DefaultBoolean.True;
            diagram3.WholeRange.AlwaysShowZeroLevel = false;
            diagram3.WholeRange.Auto = false;
            diagram3.WholeRange.MinValue = 0;
            // The secondary axis is sized from the primary axis's visual range multiplied by the
            // class's Scale field. Its labels therefore show the primary scale converted by that
            // factor.
            diagram3.WholeRange.MaxValue = ConvertHelper.ToDouble(diagram.AxisY.VisualRange.MaxValue) * Scale;
            diagram3.WholeRange.SideMarginsValue = 0;
            diagram3.GridLines.Visible = false;
            diagram3.GridLines.MinorVisible = false;
            // Removing earlier secondary axes before adding this one means a rebuild leaves
            // exactly one secondary Y axis.
            diagram.SecondaryAxesY.Clear();
            diagram.SecondaryAxesY.Add(diagram3);
        }
    }
}
