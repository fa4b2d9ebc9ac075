using System;
using Cyritia;

namespace Helpers
{
    /// <summary>
    /// The settings the calling program sets before it builds a report or a chart (flags, rows per chart page, logo,
    /// footnote ids) and the last error the logger attaches to what it writes.
    /// </summary>
    public static class ReportSettings
    {
        public static ReportOptions Current { get; set; } = new ReportOptions();

        public static ReportError LastError { get; set; }

        public static DateTime? LastErrorTime { get; set; }

        public static Parametre Parametre { get; set; } = new Parametre();

        public static LaboratuvarAyarlari Laboratuvar { get; set; } = new LaboratuvarAyarlari();

        public static FirmaBilgisi Company { get; set; } = new FirmaBilgisi();

        public static GenelAyarlar Ayarlar { get; set; } = new GenelAyarlar();

        public static KarotAyarlari KarotAyarlari { get; set; } = new KarotAyarlari();

        // Tasarım (örnek rapor) modu: örnek dip not ve boş bir grafik sayfası.
        public static bool IsDesignMode { get; set; }

        public static bool ZKKayitli { get; set; }

        public static bool SondakikaGrafik { get; set; }

        public static bool Aciklama { get; set; }

        public static bool RaporDipNotuAlme { get; set; }

        public static bool UseCustomHeader { get; set; }

        public static bool HasAdminAuthority { get; set; }

        public static bool KarotGrafigiYeni { get; set; }

        public static bool IsCustomerCalleno { get; set; }

        public static bool UseExtendedChart { get; set; }

        public static bool IsComponentVisible { get; set; }

        // Rapor dip notu bulunmasa da devam edilsin mi (rapor türüne göre)
        public static bool AkrediteMi { get; set; }

        public static bool EskiGrafikGossel { get; set; }

        public static bool QrDipNotGoster { get; set; }

        public static bool YetkiliKullanici { get; set; }

        public static bool IstasyonUyumlu { get; set; }

        public static bool IsLoginOperator { get; set; }

        // Beton grafik sayfası başına numune sayısı
        public static int GrafikGossAdet { get; set; } = 3;

        public static int? RaporDipNot { get; set; }

        public static string LogoFileName { get; set; }

        public static string LoggedInName { get; set; }
    }

    public class ReportOptions
    {
        public bool IsShowPaletteInBloodPressureChart { get; set; }

        public bool IsShowAvgLineInBloodPressureChart { get; set; }

        public bool IsPrintWithEnglishSystem { get; set; }

        public bool Monochrome { get; set; }

        public bool MultiLineTitle { get; set; }

        public bool PrintQrCode { get; set; }

        public bool PrintBarCode { get; set; }
    }

    public class ReportError
    {
        public string Code { get; set; }

        public string Message { get; set; }
    }

    public class LaboratuvarAyarlari
    {
        public int? DipNotId { get; set; }
    }

    public class FirmaBilgisi
    {
        public int? Id { get; set; }

        public string Code { get; set; }
    }

    public class GenelAyarlar
    {
        public int ChartBasinaDusenSatirSayisi { get; set; } = 3;

        public int? RaporListesiTanimlamaSekli { get; set; }
    }

    public class KarotAyarlari
    {
        public int GrafikSayisi { get; set; } = 3;

        public int? DipNotTipi { get; set; }
    }
}
