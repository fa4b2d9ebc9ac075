// Stand-in for the remote LabServices WCF service that 001_App's LabDataSync sends the lab's records to. It self-hosts
// LabClient.LabService.ILabServices (BasicHttpBinding) on 127.0.0.1, checks each call's user name and password, keeps every
// record it takes in a file and answers from that file.
namespace LabServices
{
    using System;
    using System.Configuration;
    using System.ServiceModel;
    using System.Threading;
    using LabClient.LabService;

    public static class Program
    {
        /// <summary>
        /// Arguments, each in place of its setting: port, record file, users, update, message.
        /// </summary>
        private static void Main(string[] args)
        {
            string[] ayarlar = { "port", "kayitDosyasi", "kullanicilar", "guncelleme", "duyuru" };
            string[] degerler = new string[ayarlar.Length];
            for (int i = 0; i < ayarlar.Length; i++)
            {
                degerler[i] = args.Length > i ? args[i] : ConfigurationManager.AppSettings[ayarlar[i]];
            }
            ServiceHost host = Baslat(int.Parse(degerler[0]), degerler[1], degerler[2], degerler[3], degerler[4]);
            Console.WriteLine("LabServices: {0}, kayıtlar: {1}", host.BaseAddresses[0], degerler[1]);
            Thread.Sleep(Timeout.Infinite);
        }

        /// <summary>
        /// Opens the service at http://127.0.0.1:port/LabServices.
        /// </summary>
        private static ServiceHost Baslat(int port, string dosya, string kullanicilar, string guncelleme, string duyuru)
        {
            LabServisi servis = new LabServisi(dosya, kullanicilar, guncelleme, duyuru);
            ServiceHost host = new ServiceHost(servis, new Uri(String.Format("http://127.0.0.1:{0}/LabServices", port)));
            // Exact: the listener takes 127.0.0.1 only, not every address of the machine.
            host.AddServiceEndpoint(typeof(ILabServices), new BasicHttpBinding { HostNameComparisonMode = HostNameComparisonMode.Exact }, "");
            host.Open();
            return host;
        }
    }
}
