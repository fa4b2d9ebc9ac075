namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;

    /// <summary>
    /// A report of the lab database (table Raporlar). ckanabilir is "1" once the server took it
    /// and "0" after a refusal.
    /// </summary>
    public class Raporlar
    {
        public string RaporNo { get; set; }
        public string NumuneNo { get; set; }
        public string Aciklama { get; set; }
        public string Ada { get; set; }
        public string AnaNumuneNo { get; set; }
        public string AnaRaporNo { get; set; }
        public string BrNo { get; set; }
        public int? Cins { get; set; }
        public Guid Idx { get; set; }
        public string MusteriNo { get; set; }
        public string Onaylayan { get; set; }
        public int? RaporGun { get; set; }
        public DateTime? RaporTarih { get; set; }
        public string Yapan { get; set; }
        public string ckanabilir { get; set; }
    }

    public class PrmRaporlar
    {
        /// <summary>
        /// Only reports changed at or after this time; null takes them all.
        /// </summary>
        public DateTime? Tarih { get; set; }
    }

    public static class RaporlarBLL
    {
        public static List<Raporlar> RaporlariGetir(PrmRaporlar prm)
        {
            return Veritabani.Getir<Raporlar>("SELECT * FROM Raporlar WHERE @Tarih IS NULL OR Tarih >= @Tarih ORDER BY Tarih, RaporNo", "@Tarih", prm.Tarih);
        }

        public static void RaporlariDegistir(Raporlar rapor, SqlTransaction tran)
        {
            Veritabani.Calistir("UPDATE Raporlar SET ckanabilir = @ckanabilir WHERE RaporNo = @RaporNo", "@ckanabilir", rapor.ckanabilir, "@RaporNo", rapor.RaporNo);
        }
    }
}
