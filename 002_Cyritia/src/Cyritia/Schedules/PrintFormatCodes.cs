/*
 * String codes for print output formats, kept as constants so every caller compares against the
 * same spelling.
 */
namespace Cyritia.Schedules
{
    /// <summary>
    /// Has no instance fields; const values are compiled into each caller, so changing one needs
    /// callers rebuilt.
    /// </summary>
    public struct PrintFormatCodes
    {
        public const string Spd = "spd";
        public const string SpdPdf = "spd-pdf";
        public const string Srd = "srd";
        public const string Pdf = "pdf";
        public const string PdfK = "pdfk";
        public const string Prd = "prd";
        public const string Prn = "prn";
        public const string PdfPrn = "pdf-prn";
        public const string Dsg = "dsg";
    }
}
