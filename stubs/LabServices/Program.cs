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
        private static void Main(string[] args)
        {
            int port = int.Parse(args.Length > 0 ? args[0] : ConfigurationManager.AppSettings["port"]);
            string dosya = args.Length > 1 ? args[1] : ConfigurationManager.AppSettings["kayitDosyasi"];
            ServiceHost host = Baslat(port, dosya, ConfigurationManager.AppSettings["kullanicilar"],
                ConfigurationManager.AppSettings["guncelleme"], ConfigurationManager.AppSettings["duyuru"]);
            Console.WriteLine("LabServices: {0}, kayıtlar: {1}", host.BaseAddresses[0], dosya);
            Thread.Sleep(Timeout.Infinite);
        }

        /// <summary>
        /// Opens the service at http://127.0.0.1:port/LabServices.
        /// </summary>
        public static ServiceHost Baslat(int port, string dosya, string kullanicilar, string guncelleme, string duyuru)
        {
            LabServisi servis = new LabServisi(dosya, kullanicilar, guncelleme, duyuru);
            ServiceHost host = new ServiceHost(servis, new Uri(String.Format("http://127.0.0.1:{0}/LabServices", port)));
            host.AddServiceEndpoint(typeof(ILabServices), new BasicHttpBinding(), "");
            host.Open();
            return host;
        }
    }
}
