namespace App
{
    using System;
    using System.Collections.Generic;
    using System.Configuration;
    using Entity;

    /// <summary>
    /// The current credentials, the program's settings (table Ayarlar, falling back to the
    /// appSettings of App.config) and the error log.
    /// </summary>
    public static class GenelIslemler
    {
        public static string kAdi { get; set; }

        public static string Sifre { get; set; }

        public static string AyarGetir(string anahtar)
        {
            List<Ayar> liste = Veritabani.Getir<Ayar>("SELECT Deger FROM Ayarlar WHERE Anahtar = @Anahtar", "@Anahtar", anahtar);
            return liste.Count > 0 ? liste[0].Deger : ConfigurationManager.AppSettings[anahtar];
        }

        public static void AyarKaydet(string anahtar, string deger)
        {
            Veritabani.Calistir("INSERT OR REPLACE INTO Ayarlar (Anahtar, Deger) VALUES (@Anahtar, @Deger)", "@Anahtar", anahtar, "@Deger", deger);
        }

        public static void HataKaydet(Exception ex, long? labId, params string[] degerler)
        {
            ExceptionLogger.Kaydet(ex, labId, degerler);
        }

        private class Ayar
        {
            public string Deger { get; set; }
        }
    }
}
