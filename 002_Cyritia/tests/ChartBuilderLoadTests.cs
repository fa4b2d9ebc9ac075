using System;
using System.Collections.Generic;
using System.Linq;
using Helpers;
using Xunit;

namespace Cyritia.Tests
{
    /// <summary>Reading one test machine's data file into chart points (X = Zaman, Y = Yuk, series = Id).</summary>
    public class ChartBuilderLoadTests : IDisposable
    {
        private readonly DataFiles files = new DataFiles();

        public void Dispose()
        {
            files.Dispose();
        }

        private static string Points(IEnumerable<DataPoint> points)
        {
            return string.Join(" ", points.Select(p => p.Id + ":" + p.Zaman.ToString("0.##") + "/" + p.Yuk.ToString("0.##")));
        }

        [Fact]
        public void Program4ReadsFourLineRecordsScaledByLine16()
        {
            // Scale = 1000 / 10; records from line 30: series, -, position, load.
            string path = files.Write(29, new Dictionary<int, string> { { 16, "1000" } },
                new[] { "0", "x", "1,5", "200", "0", "x", "3", "500", "1", "x", "2", "300" });

            List<DataPoint> points = new ChartBuilder().LoadSeries(4, path, out string message);

            Assert.Equal("", message);
            Assert.Equal("2:0/0 1:0/0 1:1,5/2 1:3/5 2:2/3", Points(points));
            Assert.All(points, p => Assert.Equal(path, p.DosyaPath));
        }

        [Fact]
        public void Program6ReadsOneReadingPerLineFromLine16()
        {
            // Width 200 (not below 1): Scale = 100 * 50 / 1000 = 5; readings every 0,33.
            string path = files.Write(15, new Dictionary<int, string> { { 4, "100" }, { 5, "200" }, { 6, "50" } }, new[] { "10", "20,5", "" });

            List<DataPoint> points = new ChartBuilder().LoadSeries(6, path, out string message);

            Assert.Equal("", message);
            Assert.Equal("1:0/0 1:0/2 1:0,33/4,1", Points(points));
        }

        [Fact]
        public void Program6WithRoundSectionUsesTheCircleArea()
        {
            string path = files.Write(15, new Dictionary<int, string> { { 4, "100" }, { 5, "0" }, { 6, "50" } }, new[] { "7,854", "" });

            List<DataPoint> points = new ChartBuilder().LoadSeries(6, path, out string message);

            Assert.Equal(1d, points.Last().Yuk, 3);
        }

        [Fact]
        public void Program12ReadsASummaryFileWithCrlfLines()
        {
            // Scale = 100 * 50 / 1000 = 5; readings divided by it from line 16 every 0,79; the last two are dropped.
            string path = files.Write(15, new Dictionary<int, string> { { 4, "100" }, { 5, "200" }, { 6, "50" } },
                new[] { "10", "15", "20", "25", "" }, "\r\n");

            List<DataPoint> points = new ChartBuilder().LoadSeries(12, path, out string message);

            Assert.Equal("", message);
            Assert.Equal("1:0/0 1:0/2 1:0,79/3 1:1,58/4", Points(points));
        }

        [Fact]
        public void Program13ReadsTheDetailFileChannelBlocks()
        {
            // Line 74: scale 100 / 10 and channel 1; line 75 ends the channels; lines 214-233 "\0";
            // marker 2000 at line 400, data pairs (load, time) from line 403 until "\0".
            Dictionary<int, string> header = new Dictionary<int, string> { { 74, "100" }, { 75, "\0" }, { 400, "2000" } };
            for (int i = 214; i < 234; i++)
            {
                header[i] = "\0";
            }
            string path = files.Write(403, header, new[] { "50", "1,5", "80,5", "3", "\0", "\0" }, "\r\n");

            List<DataPoint> points = new ChartBuilder().LoadSeries(19, path, out string message);

            Assert.Equal("", message);
            Assert.Equal("1:0/0 1:1,5/5 1:3/8,05", Points(points));
        }

        [Fact]
        public void Program13WithoutAnEndMarkerGivesTheLineError()
        {
            Dictionary<int, string> header = new Dictionary<int, string> { { 74, "100" }, { 75, "\0" }, { 400, "2000" } };
            for (int i = 214; i < 234; i++)
            {
                header[i] = "\0";
            }
            string path = files.Write(403, header, new[] { "50", "1,5", "80" }, "\r\n");

            Exception ex = Assert.Throws<Exception>(() => new ChartBuilder().LoadSeries(13, path, out string message));

            Assert.Equal(path, ex.Data["" + System.IO.Path.GetFileName(path)]);
        }

        [Fact]
        public void Program13SectionsEndAtABlankRowAndNeed999Lines()
        {
            // Rows from line 20: elongation, load, -; on a 10 mm bar 3,927 kN is 50 N/mm2. Total 10 at 10 %: baseline 100.
            string sep = ResourceStrings.GetMessage(51815);
            string[] rows = { "1" + sep + "3,927" + sep + "0", "2" + sep + "7,854" + sep + "0" };
            string path = files.Write(19, new Dictionary<int, string>(), rows.Concat(Enumerable.Repeat("", 990)));
            string shortFile = files.Write(0, new Dictionary<int, string>(), Enumerable.Repeat(new string('1', 120), 10));

            List<DataPoint> points = ChartBuilder.BuildPoints(13, path, 3, 10, 10, 0, 1000, 10m, out string message);
            List<DataPoint> none = ChartBuilder.BuildPoints(13, shortFile, 3, 10, 10, 0, 1000, 10m, out string shortMessage);

            Assert.Equal("", message);
            Assert.Equal("3:1/50 3:2/100", Points(points));
            Assert.Empty(none);
            Assert.Equal(ResourceStrings.GetMessage(51653), shortMessage);
        }

        [Fact]
        public void Program23ReadsTabbedRowsPerChannelForBothHeaderKinds()
        {
            // Header kind at line 4, diameter 100 at line 20, width 0 (round): Scale = 7,854; first channel at line 18.
            Dictionary<int, string> header = new Dictionary<int, string> { { 4, "个别人发" }, { 18, "3" }, { 20, "100" }, { 21, "0" }, { 22, "0" } };
            string[] rows = { "0\t1,5\t15,708", "0\t3\t31,416", "" };
            string path = files.Write(43, header, rows, "\r\n");

            List<DataPoint> points = new ChartBuilder().LoadSeriesByCode(22, path, out string message);

            Assert.Equal("", message);
            Assert.Equal("3:0/0 3:1,5/2 3:3/4", Points(points));

            // The other header kind (padded at line 4) always takes the circle area, whatever the width.
            header[4] = "  合同    名称  ";
            header[21] = "5";
            points = new ChartBuilder().LoadSeriesByCode(22, files.Write(43, header, rows, "\r\n"), out message);

            Assert.Equal("", message);
            Assert.Equal("3:0/0 3:1,5/2 3:3/4", Points(points));
        }

        [Fact]
        public void SteelPrograms14And15ReadSegmentsAndFourLineRows()
        {
            // 14: tab rows after 22 header lines; stress = load / (pi * 10^2 / 4) * 1000, X = elongation.
            string segments = files.Write(22, new Dictionary<int, string>(), new[] { "0\t7,85398\t1,5\t0", "0\t15,70796\t3\t0", "son" });
            // 15: records from line 44: number, -, elongation, stress.
            string rows = files.Write(43, new Dictionary<int, string>(), new[] { "0", "-", "1,5", "200", "0", "-", "3", "350", "" });

            // Two lines after the last whole record make no record.
            string rowsPadded = files.Write(43, new Dictionary<int, string>(), new[] { "0", "-", "1,5", "200", "0", "-", "3", "350", "", "" });

            List<DataPoint> steel = ChartBuilder.BuildPoints(14, segments, 2, 0, 10, 0, 0, 0m, out string message14);
            List<DataPoint> steelRows = ChartBuilder.BuildPoints(15, rows, 0, 0, 0, 0, 0, 0m, out string message15);

            Assert.Equal("", message14);
            Assert.Equal("2:1,5/100 2:3/200", Points(steel));
            Assert.Equal("1:1,5/200 1:3/350", Points(steelRows));
            Assert.Equal("1:1,5/200 1:3/350", Points(ChartBuilder.BuildPoints(15, rowsPadded, 0, 0, 0, 0, 0, 0m, out message15)));
        }

        [Fact]
        public void AMissingFileGivesAnEmptyListAndTheFileInTheMessage()
        {
            List<DataPoint> points = new ChartBuilder().LoadSeries(4, files.Missing, out string message);

            Assert.Empty(points);
            Assert.EndsWith(files.Missing, message);
        }

        [Fact]
        public void AnUnknownProgramCodeThrowsWithTheFileAttached()
        {
            ArgumentOutOfRangeException ex = Assert.Throws<ArgumentOutOfRangeException>(() => new ChartBuilder().LoadSeriesByCode(99, files.Missing, out string message));
            Assert.Throws<ArgumentOutOfRangeException>(() => ChartBuilder.BuildPoints(99, files.Missing, 0, 0, 0, 0, 0, 0m, out string message));

            Assert.Equal(99, ex.ActualValue);
            Assert.Equal(files.Missing, ex.Data["yok.txt"]);
        }
    }
}
