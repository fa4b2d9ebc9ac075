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
                db.Execute("INSERT INTO BetonNumune (RaporNo, DosyaProgram, DosyaSira, Dosya, BetonYasi, KirilmaYuku, RaporTarihi, Baslik1, Slamp) VALUES (@p0, '6', '2', '/data/a.txt', 28, 512.5, '2024-03-01', 'B', 10)", "R1");
                db.Execute("INSERT INTO BetonNumune (RaporNo, DosyaProgram, DosyaSira, Dosya, BetonYasi, Baslik1, Slamp) VALUES ('R2', '4', '1', '/data/b.txt', 7, 'B', 10)");
                DsGrafik ds = new DsGrafik();

                int count = new vwGrafikTableAdapter().Fill(ds.vwGrafik, "R1");

                Assert.Equal(1, count);
                DsGrafik.vwGrafikRow row = ds.vwGrafik[0];
                Assert.Equal(512.5, row.KirilmaYuku);
                Assert.Equal(new System.DateTime(2024, 3, 1), row.RaporTarihi);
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
                Assert.Equal(2, ds.vwRaporDipNot[0].Id);
            }
        }
    }
}
