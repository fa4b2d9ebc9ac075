using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Cyritia.Reports.Celik;
using Cyritia.Reports.Subs;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;
using Helpers;
using Xunit;

namespace Cyritia.Tests
{
    /// <summary>
    /// The steel bar reports, their chart sub-report and the steel sample-info sub-report, over a fresh lab database.
    /// </summary>
    public class CelikReportTests : IDisposable
    {
        private readonly LabDatabase db = new LabDatabase();
        private readonly DataFiles files = new DataFiles();

        public CelikReportTests()
        {
            ReportSettings.IsDesignMode = false;
            ReportSettings.RaporDipNotuAlme = false;
            ReportSettings.QrDipNotGoster = false;
            ReportSettings.Current = new ReportOptions();
        }

        public void Dispose()
        {
            ReportSettings.IsDesignMode = false;
            ReportSettings.RaporDipNotuAlme = false;
            ReportSettings.QrDipNotGoster = false;
            db.Dispose();
            files.Dispose();
        }

        private void CelikSatiri(string raporNo, string irsaliye, double anmaCap)
        {
            db.Execute("INSERT INTO CelikDeney (RaporNo, Irsaliye, TeminYeri, AnmaCap, AlinmaTarihi) VALUES (@p0, @p1, 'Depo', @p2, '2024-03-05')",
                raporNo, irsaliye, anmaCap);
        }

        private static IEnumerable<PrintedControl> Printed(XtraReport report, string name)
        {
            return report.PrintingSystem.Pages.SelectMany(p => p.Controls).Where(c => c.Name == name);
        }

        [Fact]
        public void NumuneBilgisi_ShowsTheSamplesOfTheGivenReport()
        {
            CelikSatiri("R1", "IRS-1", 12);
            CelikSatiri("R1", "IRS-2", 16);
            CelikSatiri("R2", "IRS-9", 20);

            var sub = new RptSubCelikNumuneBilgisi();
            sub.ShowForReport("R1");
            sub.CreateDocument();

            Assert.Equal(new[] { "IRS-1", "IRS-2" }, Printed(sub, "cellIrsaliye").Select(c => c.Text));
            Assert.Equal(new[] { "05.03.2024", "05.03.2024" }, Printed(sub, "cellAlinmaTarihi").Select(c => c.Text));
            Assert.Equal(new[] { "12", "16" }, Printed(sub, "cellAnmaCap").Select(c => c.Text));
        }

        [Fact]
        public void SubCharts_StacksOneChartPerPageAndDrawsEachPage()
        {
            // A steel machine file (program 14): 22 header lines, then index, load (kN), elongation and a fourth field.
            var file = files.Write(22, new Dictionary<int, string>(), new[] { "1\t11.3097\t2.5\t0", "2\t22.6194\t5.0\t0", "3\t28.2743\t7.5\t0" });
            var points = ChartBuilder.BuildPoints(14, file, 1, 0, 12, 0, 0, 0m, out var message);
            Assert.Equal("", message);
            var page = new ChartPageData { ChartName = "chart2", Cap = 12, Points = points };
            page.IndexMap.Add(1, 0);

            var sub = new RptSubCharts(new List<ChartPageData> { page }, 3, new ChartBuilder());
            sub.CreateDocument();

            var charts = sub.PrintingSystem.Pages.SelectMany(p => p.Controls).Where(c => c.Control is XRChart).ToList();
            Assert.Equal(3, charts.Count);
            var c1 = (XRChart)charts[0].Control;
            var c2 = (XRChart)charts[1].Control;
            var c3 = (XRChart)charts[2].Control;
            Assert.Equal(c1.Bottom, c2.Top);
            Assert.Equal(c2.Bottom, c3.Top);
            Assert.Equal(new[] { false, true, false }, charts.Select(c => c.Visible));
            var drawn = Assert.Single(charts[1].Series).Points;
            Assert.Equal(3, drawn.Count);
            Assert.Equal(5.0, drawn[1].NumericalArgument, 3);
            Assert.Equal(200.0, drawn[1].Values[0], 1);
        }

        [Fact]
        public void CelikCubukDeney_WithoutFootnoteStopsWithTheReportNumber()
        {
            CelikSatiri("R1", "IRS-1", 12);

            var report = new RptCelikCubukDeney("R1");

            Assert.EndsWith("R1" + Environment.NewLine, report.Hata);
            Assert.False(report.DipNotVar);
        }

        [Fact]
        public void CelikCubukDeney_PageLabelShowsThePageIndex()
        {
            var report = new RptCelikCubukDeney("R1");
            report.CreateDocument();

            Assert.Equal("0", Assert.Single(Printed(report, "xrLabel2")).Text);
            Assert.False(Assert.Single(Printed(report, "qrCode")).Visible);
        }

        [Fact]
        public void CelikCubukDeneyEkli_QrFootnoteSettingGoesOnWithoutFootnoteUpToTheRows()
        {
            ReportSettings.QrDipNotGoster = true;

            var report = new RptCelikCubukDeneyEkli("R1");

            Assert.True(report.DipNotVar);
            Assert.Equal(ResourceStrings.GetMessage(59787), report.Hata);
            Assert.False(report.GrafikVar);
        }

        [Fact]
        public void CelikCubukDeneyEkli_RaporDipNotuAlmeKeepsOneEmptyChartPage()
        {
            ReportSettings.RaporDipNotuAlme = true;

            var report = new RptCelikCubukDeneyEkli("R1");

            Assert.True(report.DipNotVar);
            Assert.True(report.GrafikVar);
            Assert.Null(report.Hata);
        }
    }
}
