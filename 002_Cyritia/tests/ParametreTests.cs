using DevExpress.XtraPrinting;
using Xunit;

namespace Cyritia.Tests
{
    public class ParametreTests
    {
        [Fact]
        public void ValidateStopsAtTheFirstFailedRuleAndPassesACompleteExport()
        {
            Parametre noFirm = new Parametre { RaporNo = "R1" };
            Parametre noCopies = new Parametre { RaporNo = "R1", ExportTuru = "pdf" };
            Parametre noReport = new Parametre { Firma = "Lab", ExportTuru = "pdf", KopyaSayisi = 2 };
            Parametre export = new Parametre { RaporNo = "R1", ExportTuru = "pdf", KopyaSayisi = 2 };

            Assert.False(noFirm.Validate(out string m1));
            Assert.False(noCopies.Validate(out string m2));
            Assert.False(noReport.Validate(out string m3));
            Assert.True(export.Validate(out string m4));
            Assert.Equal("", m4);
        }

        [Fact]
        public void CopiesAreAtLeastOneAndWatermarkIsNeverNull()
        {
            Parametre p = new Parametre { KopyaSayisi = -3, Watermark = null };

            Assert.Equal((short)1, p.KopyaSayisi);
            Assert.Equal("", p.Watermark);
        }

        [Fact]
        public void PdfImageQualityTextIsParsedWithLowestForAnUnknownText()
        {
            Assert.Equal(PdfJpegImageQuality.High, new Parametre { PdfImageQuality = "High" }.PdfJpegImageQuality);
            Assert.Equal(PdfJpegImageQuality.Lowest, new Parametre { PdfImageQuality = "Yüksek" }.PdfJpegImageQuality);
        }
    }
}
