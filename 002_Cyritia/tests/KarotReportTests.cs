using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;
using Cyritia.Reports.Karot;
using Helpers;
using Xunit;

namespace Cyritia.Tests
{
    /// <summary>The core-sample reports and the rebound-hammer report, built from a fresh lab database.</summary>
    public class KarotReportTests : System.IDisposable
    {
        private readonly LabDatabase db = new LabDatabase();
        private readonly DataFiles files = new DataFiles();

        public KarotReportTests()
        {
            Reset();
        }

        public void Dispose()
        {
            Reset();
            files.Dispose();
            db.Dispose();
        }

        private static void Reset()
        {
            ReportSettings.Current = new ReportOptions();
            ReportSettings.IsDesignMode = false;
            ReportSettings.HasAdminAuthority = false;
            ReportSettings.YetkiliKullanici = false;
            ReportSettings.IsLoginOperator = false;
            ReportSettings.IstasyonUyumlu = false;
            ReportSettings.RaporDipNot = null;
            ReportSettings.KarotAyarlari = new KarotAyarlari();
        }

        private static List<PrintedControl> Printed(XtraReport report, string name)
        {
            return report.PrintingSystem.Pages.SelectMany(p => p.Controls).Where(c => c.Name == name).ToList();
        }

        private static string Texts(XtraReport report, string name)
        {
            return string.Join(" ", Printed(report, name).Select(c => c.Text));
        }

        private void HammerRows(string raporNo)
        {
            db.Execute("INSERT INTO TestCekiciDeney (TNSayi, RaporNo, BlokKat, ROrtalama) VALUES (1, @p0, 'B1', 32.5), (2, @p0, 'B2', 30)", raporNo);
            db.Execute("INSERT INTO RaporDipNot (RaporNo, Tip, DipNot) VALUES (@p0, 4, 'dip not')", raporNo);
        }

        [Fact]
        public void HammerReportPrintsTheRowsOfItsView()
        {
            HammerRows("R1");

            RptTestCekiciDeney report = new RptTestCekiciDeney("R1");

            Assert.True(report.DipNotVar);
            Assert.Null(report.Hata);
            Assert.Equal("B1 B2", Texts(report, "xrTableCell32"));
            Assert.Equal("32,5 30", Texts(report, "xrTableCell69"));
            Assert.Equal("R1", Texts(report, "xrTableCell37"));
            Assert.Equal("", Texts(report, "barCode"));
        }

        [Fact]
        public void HammerReportWithoutFootnoteStopsUnlessOperator()
        {
            db.Execute("INSERT INTO TestCekiciDeney (TNSayi, RaporNo, BlokKat) VALUES (1, 'R2', 'B1')");

            RptTestCekiciDeney refused = new RptTestCekiciDeney("R2");
            ReportSettings.IsLoginOperator = true;
            RptTestCekiciDeney operatorReport = new RptTestCekiciDeney("R2");

            Assert.False(refused.DipNotVar);
            Assert.False(string.IsNullOrEmpty(refused.Hata));
            Assert.Equal(0, refused.PrintingSystem.Pages.Count);
            Assert.Null(operatorReport.Hata);
            Assert.Equal("B1", Texts(operatorReport, "xrTableCell32"));
        }

        [Fact]
        public void CoreReportWithoutRowsKeepsTheHammerSubReport()
        {
            HammerRows("R1");
            db.Execute("INSERT INTO RaporDipNot (RaporNo, Tip, DipNot) VALUES ('R1', 3, 'karot')");

            RptKarotBasincDeney report = new RptKarotBasincDeney("R1");
            report.CreateDocument();
            RptKarotBasincDeney noFootnote = new RptKarotBasincDeney("R9");

            Assert.True(report.DipNotVar);
            Assert.False(string.IsNullOrEmpty(report.Hata));
            Assert.False(report.GrafikVar);
            Assert.Equal("B1 B2", Texts(report, "xrTableCell32"));
            Assert.False(noFootnote.DipNotVar);
            Assert.False(string.IsNullOrEmpty(noFootnote.Hata));
        }

        [Fact]
        public void CoreReportForAdminsLoadsFootnotesByTypeAndOneChartPage()
        {
            db.Execute("INSERT INTO RaporDipNot (RaporNo, Tip, DipNot) VALUES ('R5', 3, 'karot')");
            ReportSettings.HasAdminAuthority = true;
            ReportSettings.KarotAyarlari.DipNotTipi = 3;

            RptKarotBasincDeney report = new RptKarotBasincDeney("R1");

            Assert.True(report.DipNotVar);
            Assert.True(report.GrafikVar);
            Assert.Null(report.Hata);
        }

        [Fact]
        public void AttachedCoreReportWithoutRowsKeepsTheHammerSubReport()
        {
            HammerRows("R1");
            db.Execute("INSERT INTO RaporDipNot (RaporNo, Tip, DipNot) VALUES ('R1', 3, 'karot')");

            RptKarotBasincDeneyEkli report = new RptKarotBasincDeneyEkli("R1");
            report.CreateDocument();

            Assert.True(report.DipNotVar);
            Assert.False(string.IsNullOrEmpty(report.Hata));
            Assert.False(report.GrafikVar);
            Assert.Equal("B1 B2", Texts(report, "xrTableCell32"));
        }

        [Fact]
        public void ChartlessCoreReportStopsWithoutRowsOrFootnote()
        {
            HammerRows("R1");
            db.Execute("INSERT INTO RaporDipNot (RaporNo, Tip, DipNot) VALUES ('R1', 3, 'karot')");

            RptKarotBasincDeneyGrafiksiz report = new RptKarotBasincDeneyGrafiksiz("R1");
            report.CreateDocument();
            RptKarotBasincDeneyGrafiksiz otherStation = new RptKarotBasincDeneyGrafiksiz("R2");

            Assert.Equal("Rapor grafiği bulunamadı!", report.Hata);
            Assert.Equal("B1 B2", Texts(report, "xrTableCell32"));
            Assert.Equal("R2 numaralı rapor alınmayacak istasyonda kaydedilmiş. İşleme Devam edilsin mi?", otherStation.Hata);
        }

        [Fact]
        public void SubChartsDrawOneChartPerPageBelowEachOther()
        {
            // Program 22: one channel (series 3) of two points after the header; diameter 100, round.
            Dictionary<int, string> header = new Dictionary<int, string> { { 4, "个别人发" }, { 18, "3" }, { 20, "100" }, { 21, "0" }, { 22, "0" } };
            string path = files.Write(43, header, new[] { "0\t1,5\t15,708", "0\t3\t31,416", "" }, "\r\n");
            ChartBuilder builder = new ChartBuilder();
            List<ChartPageData> pages = new List<ChartPageData>();
            for (int n = 2; n <= 3; n++)
            {
                // As RptKarotBasincDeneyEkli stamps them: row position and sample number.
                List<DataPoint> points = builder.LoadSeriesByCode(22, path, out string message);
                points.ForEach(p => { p.Id = n; p.Index = 3; });
                ChartPageData page = new ChartPageData(path) { ChartName = ResourceStrings.GetMessage(43480) + n };
                page.IndexMap.Add(n, 3);
                page.Points.AddRange(points);
                pages.Add(page);
            }

            RptSubCharts report = new RptSubCharts(pages, 22, 4, builder);
            report.CreateDocument();

            PrintedControl second = Printed(report, ResourceStrings.GetMessage(43480) + 2).Single();
            PrintedControl third = Printed(report, ResourceStrings.GetMessage(43480) + 3).Single();
            Assert.True(second.Visible);
            Assert.Equal(3, second.Series.Single().Points.Count);
            Assert.Equal(3, third.Series.Single().Points.Count);
            Assert.Equal(((XRChart)second.Control).Bottom, ((XRChart)third.Control).Top);
            Assert.False(Printed(report, ResourceStrings.GetMessage(43480) + 4).Single().Visible);
        }
    }
}
