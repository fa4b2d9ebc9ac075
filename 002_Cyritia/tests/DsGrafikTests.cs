using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;
using Xunit;

namespace Cyritia.Tests
{
    public class DsGrafikTests
    {
        [Fact]
        public void VwGrafikFillsTheReportsRowsWithTheChartColumns()
        {
            using (LabDatabase db = new LabDatabase())
            {
                db.Execute("INSERT INTO BetonDeney (RaporNo, DosyaProgram, DosyaSira, Dosya, BetonYasi, KirilmaYuku, RaporTarihi, Baslik1, Slamp) VALUES (@p0, '6', '2', '/data/a.txt', 28, 512.5, '2024-03-01', 'B', 10)", "R1");
                db.Execute("INSERT INTO BetonDeney (RaporNo, DosyaProgram, DosyaSira, Dosya, BetonYasi, Baslik1, Slamp) VALUES ('R2', '4', '1', '/data/b.txt', 7, 'B', 10)");
                DsGrafik ds = new DsGrafik();

                int count = new vwGrafikTableAdapter().Fill(ds.vwGrafik, "R1");

                Assert.Equal(1, count);
                DsGrafik.vwGrafikRow row = ds.vwGrafik[0];
                Assert.Equal(512.5, row["KirilmaYuku"]);
                Assert.Equal(new System.DateTime(2024, 3, 1), row["RaporTarihi"]);
                Assert.Equal("/data/a.txt", row["MuayeneSiraNo"]);
                Assert.Equal(6L, row["Program"]);
                ds.vwGrafik.DefaultView.RowFilter = "Gun = 28";
                Assert.Equal(1, ds.vwGrafik.DefaultView.Count);
            }
        }

        [Fact]
        public void VwRaporDipNotFillsByReportAndTypeAndByTypeWithoutChartNumber()
        {
            using (LabDatabase db = new LabDatabase())
            {
                db.Execute("INSERT INTO RaporDipNot (Id, RaporNo, Tip, GrafikNo, file_type, file_content) VALUES (1, 'R1', 4, 0, 4, @p0)", new byte[] { 1, 2, 3 });
                db.Execute("INSERT INTO RaporDipNot (Id, RaporNo, Tip, GrafikNo) VALUES (2, 'R1', 1, 5)");
                DsGrafik ds = new DsGrafik();
                vwRaporDipNotTableAdapter adapter = new vwRaporDipNotTableAdapter();

                Assert.Equal(1, adapter.Fill(ds.vwRaporDipNot, "R1", 4));
                Assert.Equal(4, ds.vwRaporDipNot[0].file_type);
                Assert.Equal(new byte[] { 1, 2, 3 }, ds.vwRaporDipNot[0].file_content);
                Assert.Equal(0, adapter.FillGrafikNoZero(ds.vwRaporDipNot, 1));
                Assert.Equal(1, adapter.FillGrafikNo(ds.vwRaporDipNot, 5));
                Assert.Equal(2, ds.vwRaporDipNot[0]["Id"]);
            }
        }
    
        [Fact]
        public void SteelCoreAndReboundHammerViewsFillTheirTypedRows()
        {
            using (LabDatabase db = new LabDatabase())
            {
                db.Execute("INSERT INTO CelikDeney (RaporNo, AnmaCap, Akma, DosyaSira) VALUES ('R1', 12, 420.5, '2')");
                db.Execute("INSERT INTO CelikDeney (RaporNo, AnmaCap, Akma, DosyaSira) VALUES ('R1', 10, 410, '1')");
                db.Execute("INSERT INTO KarotDeney (RaporNo, KarotNo, Aks, \"KirilmaYükü\") VALUES ('R1', 3, 'A-1', 250.5)");
                db.Execute("INSERT INTO TestCekiciDeney (TNSayi, RaporNo, YibfNo, Aks, ROrtalama, AdaPaftaParsel) VALUES (7, 'R1', 1234, 'B', 31.5, '12/3')");
                DsGrafik ds = new DsGrafik();

                new vwGrafikCelikTableAdapter().FillByGroupFooter(ds.vwGrafikCelik, "R1");
                new vwGrafikKarotTableAdapter().Fill(ds.vwGrafikKarot, "R1");
                vwGrafikTestCekiciTableAdapter hammer = new vwGrafikTestCekiciTableAdapter { ClearBeforeFill = true };
                hammer.Fill(ds.vwGrafikTestCekici, "R1");
                hammer.Fill(ds.vwGrafikTestCekici, "R1");

                Assert.Equal(new[] { "1", "2" }, new[] { ds.vwGrafikCelik[0].DosyaSira, ds.vwGrafikCelik[1].DosyaSira });
                Assert.Equal(420.5f, ds.vwGrafikCelik[1].Akma);
                Assert.Equal(3, ds.vwGrafikKarot[0]["KarotNo"]);
                Assert.Equal("A-1", ds.vwGrafikKarot[0]["Aks"]);
                Assert.Single(ds.vwGrafikTestCekici);
                Assert.Equal(1234, ds.vwGrafikTestCekici.FindByTNSayi(7).YibfNo);
                Assert.Equal("B", ds.vwGrafikTestCekici[0].Aks);
                Assert.Equal("12/3", ((DsGrafik)ds.Copy()).vwGrafikTestCekici[0].AdaPaftaParsel);
            }
        }
    }
}
