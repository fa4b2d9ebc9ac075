namespace App
{
    using System.Configuration;
    using System.Diagnostics;
    using LabClient.LabService;

    /// <summary>
    /// The signed-in user of the sync and the update that the server can order.
    /// </summary>
    public static class ClientSession
    {
        /// <summary>
        /// The credentials in use: those the server last sent, else the stored ones.
        /// </summary>
        public static Kullanici OturumBilgisiGetir()
        {
            Kullanici kullanici = new Kullanici();
            kullanici.KullaniciAdi = GenelIslemler.kAdi ?? GenelIslemler.AyarGetir("kAdi");
            kullanici.Sifre = GenelIslemler.Sifre ?? GenelIslemler.AyarGetir("Sifre");
            return kullanici;
        }

        /// <summary>
        /// Ends the session: credentials the server sent are stored for the next start, then
        /// forgotten in memory.
        /// </summary>
        public static void LogOut()
        {
            if (GenelIslemler.kAdi != null)
            {
                GenelIslemler.AyarKaydet("kAdi", GenelIslemler.kAdi);
                GenelIslemler.AyarKaydet("Sifre", GenelIslemler.Sifre);
            }
            GenelIslemler.kAdi = null;
            GenelIslemler.Sifre = null;
        }

        /// <summary>
        /// Starts the updater named by the GuncellemeProgrami setting; none is started while it is
        /// empty.
        /// </summary>
        public static void GuncellemeBaslat()
        {
            string program = ConfigurationManager.AppSettings["GuncellemeProgrami"];
            if (!string.IsNullOrEmpty(program))
            {
                ProcessStartInfo bilgi = new ProcessStartInfo(program);
                bilgi.UseShellExecute = false;
                Process.Start(bilgi);
            }
        }
    }
}
