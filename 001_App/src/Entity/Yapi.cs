namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;

    /// <summary>
    /// A building (table Yapi), keyed by its name. New rows start with ckanabilir "0".
    /// </summary>
    public class Yapi
    {
        public string Yapi_Isim { get; set; }
        public string Ada { get; set; }
        public string Adres { get; set; }
        public string Belediye { get; set; }
        public string Durum { get; set; }
        public string Idare { get; set; }
        public string MalSahibi { get; set; }
        public string MusteriNo { get; set; }
        public string Muteahhit { get; set; }
        public string Sehir { get; set; }
        public int? Yibf { get; set; }
        public string ckanabilir { get; set; }
    }

    public class PrmYapi
    {
        public string ckanabilir { get; set; }
    }

    public static class YapiBLL
    {
        public static List<Yapi> YapilariGetir(PrmYapi prm)
        {
            return Veritabani.Getir<Yapi>("SELECT * FROM Yapi WHERE ckanabilir = @ckanabilir ORDER BY Yapi_Isim", "@ckanabilir", prm.ckanabilir);
        }

        public static void YapilariDegistir(Yapi yapi, SqlTransaction tran)
        {
            Veritabani.Calistir("UPDATE Yapi SET ckanabilir = @ckanabilir WHERE Yapi_Isim = @Yapi_Isim", "@ckanabilir", yapi.ckanabilir, "@Yapi_Isim", yapi.Yapi_Isim);
        }
    }
}
