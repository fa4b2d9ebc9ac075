namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;

    /// <summary>
    /// A sample of the lab database (table NumuneNo), keyed by NumuneKayitTipi, the number a
    /// report's NumuneNo names.
    /// </summary>
    public class NumuneNo
    {
        public string NumuneKayitTipi { get; set; }
        public string Aciklama { get; set; }
        public string Ada { get; set; }
        public DateTime? AlimTarihi { get; set; }
        public string AnaNumuneNo { get; set; }
        public int? Cesit { get; set; }
        public string MusteriNo { get; set; }
        public string Personel { get; set; }
        public DateTime? TarihAlim { get; set; }
        public string Yer { get; set; }
        public string ckanabilir { get; set; }
    }

    public class PrmNumuneno
    {
        public DateTime? Tarih { get; set; }
        public string NumuneNo { get; set; }
        public string Siralama { get; set; }
    }

    public static class NumuneNoBLL
    {
        public static List<NumuneNo> NumunenoleriGetir(PrmNumuneno prm)
        {
            return Veritabani.Getir<NumuneNo>("SELECT * FROM NumuneNo WHERE @Tarih IS NULL OR Tarih >= @Tarih ORDER BY Tarih, NumuneKayitTipi", "@Tarih", prm.Tarih);
        }

        /// <summary>
        /// The sample named by prm.NumuneNo, or null when there is none.
        /// </summary>
        public static NumuneNo NumunenoGetir(PrmNumuneno prm)
        {
            List<NumuneNo> liste = Veritabani.Getir<NumuneNo>("SELECT * FROM NumuneNo WHERE NumuneKayitTipi = @NumuneNo", "@NumuneNo", prm.NumuneNo);
            return liste.Count > 0 ? liste[0] : null;
        }

        public static void NumunenolariDegistir(NumuneNo numune, SqlTransaction tran)
        {
            Veritabani.Calistir("UPDATE NumuneNo SET ckanabilir = @ckanabilir WHERE NumuneKayitTipi = @NumuneKayitTipi", "@ckanabilir", numune.ckanabilir, "@NumuneKayitTipi", numune.NumuneKayitTipi);
        }
    }
}
