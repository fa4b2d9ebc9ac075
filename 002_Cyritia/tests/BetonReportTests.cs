using System;
using System.Collections.Generic;
using System.Linq;
using Cyritia.Reports.Beton;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;
using Helpers;
using Xunit;

namespace Cyritia.Tests
{
    /// <summary>
    /// The concrete compressive-test reports and their averages sub-report over a fresh lab database. With a footnote and
    /// specimens of the chosen age both constructors stop at the hidden row filter 43265, and RptBetonBasincDeney's
    /// document at the hidden filter 36400: those paths have no test.
    /// </summary>
    public class BetonReportTests : IDisposable
    {
        private readonly LabDatabase db = new LabDatabase();

        public BetonReportTests()
        {
            Ayarlar();
        }

        public void Dispose()
        {
            Ayarlar();
            db.Dispose();
        }

        private static void Ayarlar()
        {
            ReportSettings.IsDesignMode = false;
            ReportSettings.ZKKayitli = false;
            ReportSettings.SondakikaGrafik = false;
            ReportSettings.Aciklama = false;
            ReportSettings.AkrediteMi = false;
            ReportSettings.EskiGrafikGossel = false;
            ReportSettings.GrafikGossAdet = 3;
            ReportSettings.Current = new ReportOptions();
            ReportSettings.Laboratuvar = new LaboratuvarAyarlari();
            ReportSettings.Parametre = new Parametre();
            ReportSettings.Company = new FirmaBilgisi();
        }

        private void Numune(string labNo, int yas, double dayanim)
        {
            db.Execute("INSERT INTO BetonDeney (RaporNo, LabNo, BetonYasi, BasincDayanimi, DosyaProgram, DosyaSira, Dosya, Slamp) " +
                "VALUES ('R1', @p0, @p1, @p2, '6', '1', '/yok.txt', 0)", labNo, yas, dayanim);
        }

        private void DipNot(int id, string raporNo, int grafikNo)
        {
            db.Execute("INSERT INTO RaporDipNot (Id, RaporNo, Tip, GrafikNo, DipNot) VALUES (@p0, @p1, 1, @p2, 'not')", id, raporNo, grafikNo);
        }

        private static List<PrintedControl> Gosterilen(XtraReport report)
        {
            return report.PrintingSystem.Pages.SelectMany(p => p.Controls).ToList();
        }

        private static string[] Metinler(List<PrintedControl> controls, string name)
        {
            return controls.Where(c => c.Name == name).Select(c => c.Text).ToArray();
        }

        [Fact]
        public void BetonRaporuEksikDipNotVeSonuctaMesajiylaDurur()
        {
            RptBetonBasincDeney report = new RptBetonBasincDeney("R1", "7");
            Assert.Equal("Bu deneyin R1 no.lu raporu bulunmamaktadır", report.Hata);
            Assert.False(report.GrafikVar);

            // Accredited reports go on without their footnote, to the missing results.
            ReportSettings.AkrediteMi = true;
            Assert.Equal("Bu rapora ait grafik bulunmamaktadır!", new RptBetonBasincDeney("R1", "7").Hata);
            ReportSettings.AkrediteMi = false;

            DipNot(1, "R1", 0);
            Assert.Equal("Bu rapora ait grafik bulunmamaktadır!", new RptBetonBasincDeney("R1", "7").Hata);

            // The age filter keeps only that age's specimens: none at 7 days, so no chart and no message.
            Numune("L1", 28, 30);
            report = new RptBetonBasincDeney("R1", "7");
            Assert.Equal("", report.Hata);
            Assert.False(report.GrafikVar);
        }

        [Fact]
        public void BetonRaporuTasarimdaBelgesiniSayfaSayisiVeBarkodsuzBaslikIleYapar()
        {
            ReportSettings.ZKKayitli = true;
            ReportSettings.Laboratuvar.DipNotId = 5;
            DipNot(5, "", 0);
            RptBetonBasincDeney report = new RptBetonBasincDeney("R1", "7");
            Assert.Null(report.Hata);
            Assert.True(report.GrafikVar);
            // The company whose reports take their heading from a chart table: no rows here, so no heading.
            ReportSettings.Company.Code = ResourceStrings.GetMessage(36437);

            report.CreateDocument();

            List<PrintedControl> shown = Gosterilen(report);
            Assert.Equal(new[] { "/1" }, Metinler(shown, "xrLabel2"));
            // With barcodes off the barcode is hidden and the header table's first row gives up its first cell.
            Assert.False(shown.Single(c => c.Name == "barCode").Visible);
            Assert.Empty(((XRTable)shown.Single(c => c.Control is XRTable && c.Control.Parent is PageHeaderBand && ((XRTable)c.Control).Rows.Count == 2).Control).Rows[0].Cells);
        }

        [Fact]
        public void EkliRaporOrtalamalariVeSatirSayisindanGrafikleriGosterir()
        {
            ReportSettings.GrafikGossAdet = 2;
            Numune("L1", 7, 20.5);
            Numune("L1", 7, 21.5);
            Numune("L2", 7, 30);
            Numune("L2", 28, 35);

            RptBetonBasincDeneyEkli report = new RptBetonBasincDeneyEkli("R1", "7");
            Assert.Equal("Veri çekerken bir hata oluştu.\r\nRapor No: R1" + Environment.NewLine, report.Hata);
            Assert.False(report.GrafikVar);

            report.CreateDocument();

            List<PrintedControl> shown = Gosterilen(report);
            // The averages sub-report: one row per specimen set of the age.
            Assert.Equal(new[] { "1", "2" }, Metinler(shown, "cellSiraNo"));
            Assert.Equal(new[] { "L1", "L2" }, Metinler(shown, "cellLabNo"));
            Assert.Equal(new[] { "2", "1" }, Metinler(shown, "cellAdet"));
            Assert.Equal(new[] { "21,0", "30,0" }, Metinler(shown, "cellOrtalama"));
            // One chart per two specimens of the age in the chart sub-report; no chart page was built, so all are hidden.
            Assert.Equal(2, shown.Count(c => c.Control is XRChart));
            Assert.True(shown.Where(c => c.Control is XRChart).All(c => !c.Visible));
            // The report stopped before its checks passed: no specimen rows; Fck cells only at 28 days; no logo file.
            Assert.Empty(Metinler(shown, "xrTableCell30"));
            Assert.False(shown.Single(c => c.Name == "cellFck1").Visible);
            Assert.False(shown.Single(c => c.Name == "pbxLogo").Visible);
            Assert.Equal(new[] { "/1" }, Metinler(shown, "xrLabel2"));
        }

        [Fact]
        public void EkliRaporAciklamaKipindeAciklamalariGosterir()
        {
            ReportSettings.SondakikaGrafik = true;
            ReportSettings.Aciklama = true;
            ReportSettings.Parametre.BetonGrafikFckId = 7;
            DipNot(7, "", 3);
            RptBetonBasincDeneyEkli report = new RptBetonBasincDeneyEkli("R1", "28");
            Assert.True(report.GrafikVar);

            report.ApplyAfterLayoutLoaded();
            report.CreateDocument();

            Assert.Equal(new[] { "Açıklamalar\nz: Ortalama Hata Oranı\nts: Ortalama Standart Sapma\nn: Sonuç Sayısı" },
                Metinler(Gosterilen(report), "xrTableCell11"));
        }
    }
}
