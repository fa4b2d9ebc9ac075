using Helpers;

namespace Resources
{
    /// <summary>
    /// Column names and texts of the concrete reports. Each reads the hidden text (ResourceStrings) that
    /// RptBetonBasincDeney reads at the same place, so both reports read one value.
    /// </summary>
    public static class Strings
    {
        // Sınıf / özellik kolonu (RptBetonBasincDeney.FckAyarla)
        public static string OZELLIK
        {
            get { return ResourceStrings.GetMessage(3875); }
        }

        public static string NUMUNE_YIL
        {
            get { return ResourceStrings.GetMessage(3809); }
        }

        public static string STANDART_SAYISI_FCK
        {
            get { return ResourceStrings.GetMessage(36256) + "{0}"; }
        }

        public static string NUMUNE_ASIL
        {
            get { return ResourceStrings.GetMessage(123); }
        }

        public static string TS_EN_12390_3_DEN
        {
            get { return ResourceStrings.GetMessage(36872); }
        }
    }

    /// <summary>Texts of the concrete chart reports, as RptBetonBasincDeney writes them in place.</summary>
    public static class CengText
    {
        // Yaş (gün) süzgecinin başı; arkasına gün eklenir.
        public const string GrafkBesleme = "Gun = ";

        public const string Rpt_Beton_AlChartPrnt_GrafVeriYok = "Bu rapora ait grafik bulunmamaktadır!";
    }
}
