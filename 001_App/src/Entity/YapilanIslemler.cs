namespace Entity
{
    using System;
    using System.Data.SqlClient;

    /// <summary>
    /// One audit row (table YapilanIslemler) per record a sync run handled.
    /// </summary>
    public class YapilanIslemler
    {
        public string RaporNo { get; set; }
        public string TabloAdi { get; set; }
        public string AlanAdi { get; set; }
        public bool ePostaGonder { get; set; }
        public DateTime Tarih { get; set; }
        public string Aciklama { get; set; }
    }

    public static class YapilanIslemlerBLL
    {
        public static void YapilanIslemleriEkle(YapilanIslemler islem, SqlTransaction tran)
        {
            Veritabani.Calistir("INSERT INTO YapilanIslemler (RaporNo, TabloAdi, AlanAdi, ePostaGonder, Tarih, Aciklama) VALUES (@RaporNo, @TabloAdi, @AlanAdi, @ePostaGonder, @Tarih, @Aciklama)",
                "@RaporNo", islem.RaporNo, "@TabloAdi", islem.TabloAdi, "@AlanAdi", islem.AlanAdi, "@ePostaGonder", islem.ePostaGonder, "@Tarih", islem.Tarih, "@Aciklama", islem.Aciklama);
        }
    }
}
