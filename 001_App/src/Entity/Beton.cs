namespace Entity
{
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// A sample's concrete, steel and core details (tables Beton, Celik, Karot, one row per sample)
    /// with their specimens (BetonNumune, CelikNumune, KarotNumune). With Detayli the specimens are
    /// read too; the list is never null.
    /// </summary>
    public class Beton
    {
        public string NumuneKayitTipi { get; set; }
        public string BetonSinifi { get; set; }
        public List<BetonNumune> BetonNumuneler { get; set; } = new List<BetonNumune>();
    }

    public class BetonNumune
    {
        public int? Yas { get; set; }
        public double? Dayanim { get; set; }
    }

    public class Celik
    {
        public string NumuneKayitTipi { get; set; }
        public string CelikSinifi { get; set; }
        public List<CelikNumune> CelikNumuneler { get; set; } = new List<CelikNumune>();
    }

    public class CelikNumune
    {
        public int? Cap { get; set; }
        public double? CekmeDayanimi { get; set; }
    }

    public class Karot
    {
        public string NumuneKayitTipi { get; set; }
        public string KarotYeri { get; set; }
        public List<KarotNumune> KarotNumuneler { get; set; } = new List<KarotNumune>();
    }

    public class KarotNumune
    {
        public double? Boy { get; set; }
        public double? Dayanim { get; set; }
    }

    public class PrmBeton
    {
        public string NumuneKayitTipi { get; set; }
        public bool Detayli { get; set; }
    }

    public class PrmCelik
    {
        public string NumuneKayitTipi { get; set; }
        public bool Detayli { get; set; }
    }

    public class PrmKarot
    {
        public string NumuneKayitTipi { get; set; }
        public bool Detayli { get; set; }
    }

    public static class BetonBLL
    {
        public static Beton BetonGetir(PrmBeton prm)
        {
            List<Beton> liste = Veritabani.Getir<Beton>("SELECT * FROM Beton WHERE NumuneKayitTipi = @NumuneKayitTipi", "@NumuneKayitTipi", prm.NumuneKayitTipi);
            if (liste.Count == 0) return null;
            if (prm.Detayli)
            {
                liste[0].BetonNumuneler = Veritabani.Getir<BetonNumune>("SELECT * FROM BetonNumune WHERE NumuneKayitTipi = @NumuneKayitTipi ORDER BY Id", "@NumuneKayitTipi", prm.NumuneKayitTipi);
            }
            return liste[0];
        }
    }

    public static class CelikBLL
    {
        public static Celik CelikGetir(PrmCelik prm)
        {
            List<Celik> liste = Veritabani.Getir<Celik>("SELECT * FROM Celik WHERE NumuneKayitTipi = @NumuneKayitTipi", "@NumuneKayitTipi", prm.NumuneKayitTipi);
            if (liste.Count == 0) return null;
            if (prm.Detayli)
            {
                liste[0].CelikNumuneler = Veritabani.Getir<CelikNumune>("SELECT * FROM CelikNumune WHERE NumuneKayitTipi = @NumuneKayitTipi ORDER BY Id", "@NumuneKayitTipi", prm.NumuneKayitTipi);
            }
            return liste[0];
        }
    }

    public static class KarotBLL
    {
        public static Karot KarotGetir(PrmKarot prm)
        {
            List<Karot> liste = Veritabani.Getir<Karot>("SELECT * FROM Karot WHERE NumuneKayitTipi = @NumuneKayitTipi", "@NumuneKayitTipi", prm.NumuneKayitTipi);
            if (liste.Count == 0) return null;
            if (prm.Detayli)
            {
                liste[0].KarotNumuneler = Veritabani.Getir<KarotNumune>("SELECT * FROM KarotNumune WHERE NumuneKayitTipi = @NumuneKayitTipi ORDER BY Id", "@NumuneKayitTipi", prm.NumuneKayitTipi);
            }
            return liste[0];
        }
    }
}
