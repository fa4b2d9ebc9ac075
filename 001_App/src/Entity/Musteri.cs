namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;

    /// <summary>
    /// A customer (table Musteri). New rows start with ckanabilir "0", so they are sent until the
    /// server takes them.
    /// </summary>
    public class Musteri
    {
        public string MusteriNo { get; set; }
        public string Mstr_Unvan { get; set; }
        public string Adres { get; set; }
        public string KullaniciAdi { get; set; }
        public string Tel1 { get; set; }
        public int? YdkNo { get; set; }
        public string ckanabilir { get; set; }

        /// <summary>
        /// The title under the name the service contract uses.
        /// </summary>
        public string Unvan
        {
            get { return Mstr_Unvan; }
        }
    }

    public class PrmMusteri
    {
        public string ckanabilir { get; set; }
    }

    public static class MusteriBLL
    {
        public static List<Musteri> MusterileriGetir(PrmMusteri prm)
        {
            return Veritabani.Getir<Musteri>("SELECT * FROM Musteri WHERE ckanabilir = @ckanabilir ORDER BY MusteriNo", "@ckanabilir", prm.ckanabilir);
        }

        public static void MusterileriDegistir(Musteri musteri, SqlTransaction tran)
        {
            Veritabani.Calistir("UPDATE Musteri SET ckanabilir = @ckanabilir WHERE MusteriNo = @MusteriNo", "@ckanabilir", musteri.ckanabilir, "@MusteriNo", musteri.MusteriNo);
        }
    }
}
