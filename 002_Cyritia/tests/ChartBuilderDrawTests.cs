using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;
using Helpers;
using Xunit;

namespace Cyritia.Tests
{
    /// <summary>Drawing one chart page on an XRChart from the points a loader read.</summary>
    public class ChartBuilderDrawTests : System.IDisposable
    {
        private readonly DataFiles files = new DataFiles();

        public ChartBuilderDrawTests()
        {
            ReportSettings.Current = new ReportOptions();
        }

        public void Dispose()
        {
            files.Dispose();
            ReportSettings.Current = new ReportOptions();
        }

        private static string Points(Series series)
        {
            return string.Join(" ", series.Points.Select(p => p.NumericalArgument.ToString("0.##") + "/" + p.Values[0].ToString("0.##")));
        }

        [Fact]
        public void SwiftPlotChartDrawsOneLinePerSampleWithCalloutsAndTheLoadAxis()
        {
            // Program 4, Scale 100: series 1 (0,0) (1,5; 2) (3; 5), series 2 (0,0) (2; 3).
            string path = files.Write(29, new Dictionary<int, string> { { 16, "1000" } },
                new[] { "0", "x", "1,5", "200", "0", "x", "3", "500", "1", "x", "2", "300" });
            ChartBuilder builder = new ChartBuilder();
            List<DataPoint> points = builder.LoadSeries(4, path, out string message);
            // As the reports do: each point gets its sample number, the page maps row (series) to sample.
            points.ForEach(p => p.Index = p.Id + 6);
            ChartPageData page = new ChartPageData("28");
            page.Points.AddRange(points);
            page.IndexMap.Add(1, 7);
            page.IndexMap.Add(2, 8);
            XRChart chart = new XRChart();

            builder.BuildSwiftPlotChart(ref chart, page);
            builder.BuildSwiftPlotChart(ref chart, page);

            Assert.Equal(2, chart.Series.Count);
            Assert.Equal("0/0 1,5/2 3/5", Points(chart.Series[0]));
            Assert.Equal("0/0 2/3", Points(chart.Series[1]));
            Assert.Equal(2, chart.Annotations.Count);
            TextAnnotation callout = chart.Annotations.Last();
            Assert.Equal("8", callout.Text);
            Assert.Same(chart.Series[1].Points[1], ((SeriesPointAnchorPoint)callout.AnchorPoint).SeriesPoint);
            Assert.Equal(-20d, ((RelativePosition)callout.ShapePosition).Angle);
            Assert.Equal(chart.GetPaletteEntries(2)[1].Color, callout.BackColor);
            SwiftPlotDiagram diagram = (SwiftPlotDiagram)chart.Diagram;
            Assert.Equal(13d, diagram.AxisX.VisualRange.MaxValue);
            Assert.Equal(10d, diagram.AxisY.WholeRange.MaxValue);
            // The load axis: the stress axis maximum times the cross-section Scale of the file.
            Assert.Equal(1000d, (double)diagram.SecondaryAxesY.Single().WholeRange.MaxValue, 6);
        }

        [Fact]
        public void SwiftPlotChartWithTheCustomPaletteGivesEachCalloutItsLineColour()
        {
            ReportSettings.Current.IsShowPaletteInBloodPressureChart = true;
            ChartPageData page = new ChartPageData("7");
            page.Points.AddRange(new[] { new DataPoint { Id = 1, Index = 1, Zaman = 1, Yuk = 2 }, new DataPoint { Id = 2, Index = 2, Zaman = 1, Yuk = 3 } });
            page.IndexMap.Add(1, 1);
            page.IndexMap.Add(2, 2);
            XRChart chart = new XRChart();

            new ChartBuilder().BuildSwiftPlotChart(ref chart, page);

            Assert.Equal(new[] { Color.Red, Color.Blue }, chart.Annotations.Select(a => a.BackColor));
        }

        [Fact]
        public void SwiftPlotChartStopsOnASampleWithoutPoints()
        {
            ChartPageData page = new ChartPageData("7");
            page.Points.Add(new DataPoint { Id = 1, Index = 1, Zaman = 1, Yuk = 2 });
            page.IndexMap.Add(2, 2);
            XRChart chart = new XRChart();

            Assert.Throws<System.Exception>(() => new ChartBuilder().BuildSwiftPlotChart(ref chart, page));
        }

        [Fact]
        public void SwiftPlotChartAddsTheAverageGuideLines()
        {
            ReportSettings.Current.IsShowAvgLineInBloodPressureChart = true;
            ChartPageData page = new ChartPageData("7");
            page.Points.AddRange(new[] { new DataPoint { Id = 1, Index = 1, Zaman = 100, Yuk = 40 }, new DataPoint { Id = 1, Index = 1, Zaman = 140, Yuk = 80 } });
            page.IndexMap.Add(1, 1);
            XRChart chart = new XRChart();

            new ChartBuilder().BuildSwiftPlotChart(ref chart, page);

            Assert.Equal(3, chart.Series.Count);
            Assert.Equal("0/0 120/48 140/56", Points(chart.Series[1]));
            Assert.Equal("0/0 75/60 102,5/82", Points(chart.Series[2]));
            Assert.Equal(Color.Transparent, ((SwiftPlotSeriesView)chart.Series[2].View).Color);
            Assert.Equal(3, chart.Annotations.Count);
        }

        [Fact]
        public void SteelChartDrawsStressOverElongationWithTheLoadAxisOfTheBar()
        {
            string segments = files.Write(22, new Dictionary<int, string>(), new[] { "0\t7,85398\t1,5\t0", "0\t15,70796\t3\t0", "0\t0\t4\t0" });
            List<DataPoint> points = ChartBuilder.BuildPoints(14, segments, 1, 0, 10, 0, 0, 0m, out string message);
            points.ForEach(p => p.Index = 5);
            ChartPageData page = new ChartPageData("S420");
            page.Points.AddRange(points);
            page.IndexMap.Add(1, 5);
            page.Cap = 10;
            ReportSettings.Current.Monochrome = true;
            XRChart chart = new XRChart();

            ChartBuilder.BuildChartSeries(ref chart, page);

            Series series = chart.Series.Single();
            Assert.Equal("1,5/100 3/200 4/0", Points(series));
            // The callout sits on the last point with a positive stress.
            TextAnnotation callout = series.Points[1].Annotations.Single();
            Assert.Equal("5", callout.Text);
            Assert.Equal(Color.Black.ToArgb(), callout.BackColor.ToArgb());
            SwiftPlotDiagram diagram = (SwiftPlotDiagram)chart.Diagram;
            Assert.StartsWith("Uzama (%)", diagram.AxisX.Title.Text);
            Assert.Equal(7d, diagram.AxisX.WholeRange.MaxValue);
            Assert.Equal(300d, (double)diagram.AxisY.WholeRange.MaxValue, 3);
            // 200 N/mm2 on a 10 mm bar (78,54 mm2) is 15,7 kN, plus 5.
            Assert.Equal(200 * page.Area / 1000 + 5, (double)diagram.SecondaryAxesY.Single().WholeRange.MaxValue, 3);
        }
    }
}
