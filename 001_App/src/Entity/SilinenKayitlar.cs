namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;

    /// <summary>
    /// A record deleted in the lab (table SilinenKayitlar): the table, its key field and the key's
    /// value. ckanabilir stays true until the server has been told.
    /// </summary>
    public class SilinenKayitlar
    {
        public long Id { get; set; }
        public string Aciklama { get; set; }
        public string tableName { get; set; }
        public string RaporNoAlanAdi { get; set; }
        public string RaporNoAlanAdiDegeri { get; set; }
        public bool ckanabilir { get; set; }

        /// <summary>
        /// The name of the key field of the deleted record.
        /// </summary>
        public string RaporNoAlanAdiGetir()
        {
            return RaporNoAlanAdi;
        }
    }

    public class PrmSilinenKayitlar
    {
        public DateTime? Tarih { get; set; }
    }

    public static class SilinenKayitlarBLL
    {
        public static List<SilinenKayitlar> SilinenKayitlarGetir(PrmSilinenKayitlar prm)
        {
            return Veritabani.Getir<SilinenKayitlar>("SELECT * FROM SilinenKayitlar WHERE ckanabilir = 1 AND (@Tarih IS NULL OR Tarih >= @Tarih) ORDER BY Id", "@Tarih", prm.Tarih);
        }

        public static void SilinenKayitlarDegistir(SilinenKayitlar kayit, SqlTransaction tran)
        {
            Veritabani.Calistir("UPDATE SilinenKayitlar SET ckanabilir = @ckanabilir WHERE Id = @Id", "@ckanabilir", kayit.ckanabilir, "@Id", kayit.Id);
        }
    }
}
