/*
 * Holds the options for printing or exporting a report and serializes as one object. The Watermark
 * and KopyaSayisi setters normalize their input. Validate checks the combined options in a fixed
 * order and returns the localized message of the first check that fails. PdfJpegImageQuality turns
 * the stored quality text into the DevExpress enum.
 */
using Helpers;
using System;
using System.Linq;

namespace Cyritia
{
    [Serializable()]
    public class Parametre
    {
        public Parametre()
        {
        }

        public string RaporNo { get; set; }

        public string ExportTuru { get; set; } = "";

        // Export dosya adı
        public string ExportFileName { get; set; }

        // Watermark
        private string _watermark;

        public string Watermark
        {
            get { return _watermark; }
            // A null assignment is stored as an empty string, so after any set the getter never
            // returns null; before any set it is null.
            set { _watermark = value ?? string.Empty; }
        }

        // Kaç kopya basacak
        private short? _kopyaSayisi;

        public short? KopyaSayisi
        {
            get { return _kopyaSayisi; }
            // A null, zero or negative value is stored as 1, so setting 0 or -3 gives 1 while 5
            // stays 5; before any set the value is null.
            set { _kopyaSayisi = value.GetValueOrDefault() <= 0 ? (short?)1 : value; }
        }

        // Printer sorma
        public bool PrinterSor { get; set; }

        // Şirket adı
        public string Firma { get; set; }

        // Kare barkod ekle
        public bool KareBarkodEkle { get; set; }

        // Barkod ekle
        public bool BarkodEkle { get; set; }

        public string SablonTipi { get; set; }

        /// <summary>
        /// Returns false on the first failed check, with mesaj holding that check's message; mesaj
        /// is empty when it returns true.
        /// </summary>
        public bool Validate(out string mesaj)
        {
            mesaj = string.Empty;

            if (string.IsNullOrEmpty(this.ExportTuru))
            {
                if(string.IsNullOrWhiteSpace(this.Firma))
                {
                    mesaj = ResourceStrings.GetMessage(53121);
                    return false;
                }

                // For these four report numbers, an empty ExportTuru also requires an export file
                // name.
                if (RaporNo == ResourceStrings.GetMessage(53176) ||
                    RaporNo == ResourceStrings.GetMessage(53183) ||
                    RaporNo == ResourceStrings.GetMessage(53198) ||
                    RaporNo == ResourceStrings.GetMessage(53207))
                {
                    if (string.IsNullOrWhiteSpace(this.ExportFileName))
                    {
                        mesaj = ResourceStrings.GetMessage(53222);
                        return false;
                    }
                    else
                    {
                        // A name made only of an extension such as ".pdf" leaves an empty name
                        // part and fails this check.
                        var fileName = System.IO.Path.GetFileNameWithoutExtension(this.ExportFileName);

                        if (fileName == null || !fileName.Any())
                        {
                            mesaj = ResourceStrings.GetMessage(53291);
                            return false;
                        }
                    }
                }
            }
            else
            {
                // The setter already turns values below 1 into 1, so this check fails only while
                // KopyaSayisi was never set.
                if (this.KopyaSayisi.GetValueOrDefault() < 1)
                {
                    mesaj = ResourceStrings.GetMessage(53380);
                    return false;
                }
            }

            // A design report needs a copy count and an export type whichever branch ran above.
            if(IsTasarim)
            {
                var sayi = KopyaSayisi;

                if (sayi.GetValueOrDefault() < 1)
                {
                    mesaj = ResourceStrings.GetMessage(53447);
                    return false;
                }

                if (string.IsNullOrEmpty(this.ExportTuru))
                {
                    mesaj = ResourceStrings.GetMessage(53514);
                    return false;
                }
            }

            // RaporNo is checked last, so when earlier checks also fail, their message is the one
            // returned.
            if(string.IsNullOrWhiteSpace(this.RaporNo))
            {
                mesaj = ResourceStrings.GetMessage(53575);
                return false;
            }

            return true;
        }

        public bool SiyahBeyaz { get; set; }

        public string Gun { get; set; }

        public bool Ekli { get; set; }

        public int GrafikNumuneSayisi { get; set; }

        // Grafiklerde yedi ortalamayı kullanmak
        public bool BetonYediOrt { get; set; }

        /// <summary>
        /// The default comes from a resource text; it must match an enum member name or a number
        /// for the parse below to succeed.
        /// </summary>
        public string PdfImageQuality { get; set; } = ResourceStrings.GetMessage(53636);

        public bool MinMaxCiz { get; set; } = true;

        // Tasarım raporu kontrolü
        public bool IsTasarim => RaporNo == ResourceStrings.GetMessage(53114);

        // Grafiklerde alt yazı göstermek
        public bool GrafikAltYaziGoster { get; set; } = true;

        // Rapora dip not eklemek
        public int? RaporDipNotId { get; set; }

        // Firmaya özel beton grafiği ("BlokKur")
        public string GrafikTipi { get; set; }

        // 28 günlük Fck grafiği için dip not
        public int? BetonGrafikFckId { get; set; }

        public DevExpress.XtraPrinting.PdfJpegImageQuality PdfJpegImageQuality
        {
            get
            {
                DevExpress.XtraPrinting.PdfJpegImageQuality imageQuality;
                // A null or unparsable text falls back to Lowest instead of throwing; the match is
                // case-sensitive.
                if (!Enum.TryParse(PdfImageQuality, out imageQuality))
                    imageQuality = DevExpress.XtraPrinting.PdfJpegImageQuality.Lowest;

                return imageQuality;
            }
        }
    }
}
