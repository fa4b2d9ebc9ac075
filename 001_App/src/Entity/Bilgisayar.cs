namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;

    /// <summary>
    /// The sync lock (table Bilgisayar): one row per machine. IslemPeriyod is the number of seconds
    /// a running sync holds the lock from GuncellemeTarihi on; -1 marks it released.
    /// </summary>
    public class Bilgisayar
    {
        public string BilgisayarAdi { get; set; }
        public int IslemPeriyod { get; set; }
        public DateTime? GuncellemeTarihi { get; set; }
    }

    public class PrmBilgisayar
    {
        public string BilgisayarAdi { get; set; }
    }

    public static class BilgisayarBLL
    {
        /// <summary>
        /// Another machine whose lock has not run out, or null when the sync is free.
        /// </summary>
        public static Bilgisayar BilgisayarGetir(PrmBilgisayar prm, SqlTransaction tran)
        {
            List<Bilgisayar> liste = Veritabani.Getir<Bilgisayar>(
                "SELECT * FROM Bilgisayar WHERE BilgisayarAdi <> @BilgisayarAdi AND IslemPeriyod > 0 AND datetime(GuncellemeTarihi, '+' || IslemPeriyod || ' seconds') >= @Simdi",
                "@BilgisayarAdi", prm.BilgisayarAdi, "@Simdi", DateTime.Now);
            return liste.Count > 0 ? liste[0] : null;
        }

        public static void BilgisayarGuncelle(Bilgisayar bilgisayar, int islemPeriyod, SqlTransaction tran)
        {
            Veritabani.Calistir("INSERT OR REPLACE INTO Bilgisayar (BilgisayarAdi, IslemPeriyod, GuncellemeTarihi) VALUES (@BilgisayarAdi, @IslemPeriyod, @Simdi)",
                "@BilgisayarAdi", bilgisayar.BilgisayarAdi, "@IslemPeriyod", islemPeriyod, "@Simdi", DateTime.Now);
        }
    }
}
