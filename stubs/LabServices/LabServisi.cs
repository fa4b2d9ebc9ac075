// Stand-in for the remote LabServices service: the seven operations of ILabServices. A sign-in with an unknown user or a
// wrong password is refused, and so is a record sent without a sign-in or with other credentials than it; a record
// without its key is refused with a message; every record taken is appended to the
// record file, one line each: time, user, operation, key, the record as XML. The sign-in answers the user's previous
// sign-in time from that file (null the first time).
namespace LabServices
{
    using System;
    using System.Collections.Generic;
    using System.Globalization;
    using System.IO;
    using System.Linq;
    using System.Runtime.Serialization;
    using System.ServiceModel;
    using System.Text;
    using LabClient.LabService;

    [ServiceBehavior(InstanceContextMode = InstanceContextMode.Single, IncludeExceptionDetailInFaults = true)]
    public class LabServisi : ILabServices
    {
        private const string Oturum = "KullaniciSorguTarihiGetir";
        private readonly object kilit = new object();
        private readonly string dosya;
        private readonly string guncelleme;
        private readonly string duyuru;
        private readonly Dictionary<string, string> sifreler = new Dictionary<string, string>();
        private readonly Dictionary<string, string> yeniSifreler = new Dictionary<string, string>();
        private readonly Dictionary<string, string> oturumlar = new Dictionary<string, string>();

        public LabServisi(string dosya, string kullanicilar, string guncelleme, string duyuru)
        {
            this.dosya = dosya;
            this.guncelleme = guncelleme;
            this.duyuru = duyuru;
            // name:password or name:password>newpassword, separated by ';'
            foreach (string kullanici in (kullanicilar ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
            {
                string[] ad = kullanici.Split(new[] { ':' }, 2);
                string[] sifre = ad[1].Split('>');
                sifreler[ad[0].Trim()] = sifre[0];
                if (sifre.Length > 1)
                {
                    yeniSifreler[ad[0].Trim()] = sifre[1];
                }
            }
        }

        public SonucOfNullableOfdateTime5F2dSckg KullaniciSorguTarihiGetir(Kullanici kullanici)
        {
            SonucOfNullableOfdateTime5F2dSckg sonuc = new SonucOfNullableOfdateTime5F2dSckg();
            lock (kilit)
            {
                if (Dogrula(kullanici, sonuc, true))
                {
                    oturumlar[kullanici.KullaniciAdi] = kullanici.Sifre;
                    string[] onceki = SonSatir(kullanici.KullaniciAdi, Oturum);
                    sonuc.Data = onceki == null ? (DateTime?)null : DateTime.ParseExact(onceki[0], "yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture);
                    Yaz(kullanici.KullaniciAdi, Oturum, "", "");
                    sonuc.Success = true;
                    sonuc.Message = "Oturum açıldı.";
                }
            }
            return sonuc;
        }

        public Sonuc RaporKaydet(Kullanici kullanici, Rapor rapor)
        {
            return Kaydet(kullanici, "RaporKaydet", rapor, rapor == null ? null : rapor.AnaRaporNo, "AnaRaporNo");
        }

        public Sonuc NumuneNoKaydet(Kullanici kullanici, Numuneno numuneNo)
        {
            return Kaydet(kullanici, "NumuneNoKaydet", numuneNo, numuneNo == null ? null : numuneNo.AnaNumuneNo, "AnaNumuneNo");
        }

        public Sonuc MusteriKaydet(Kullanici kullanici, Musteri musteri)
        {
            return Kaydet(kullanici, "MusteriKaydet", musteri, musteri == null ? null : musteri.MusteriNo, "MusteriNo");
        }

        public Sonuc YapiKaydet(Kullanici kullanici, Structure yapi)
        {
            return Kaydet(kullanici, "YapiKaydet", yapi, yapi == null ? null : yapi.MusteriNo, "MusteriNo");
        }

        public Sonuc Delete(Kullanici kullanici, GenelSil silinecekKayit)
        {
            string anahtar = silinecekKayit == null || string.IsNullOrEmpty(silinecekKayit.tableName) ? null : silinecekKayit.RaporNo;
            return Kaydet(kullanici, "Sil", silinecekKayit, anahtar, "tableName/RaporNo");
        }

        public Sonuc LabsUsersAdaKaydet(Kullanici kullanici, LabsUsersAda labsUsersAda)
        {
            return Kaydet(kullanici, "LabsUsersAdaKaydet", labsUsersAda, labsUsersAda == null ? null : labsUsersAda.KullaniciAdi, "KullaniciAdi");
        }

        private Sonuc Kaydet(Kullanici kullanici, string islem, object kayit, string anahtar, string anahtarAdi)
        {
            Sonuc sonuc = new Sonuc();
            lock (kilit)
            {
                if (!Dogrula(kullanici, sonuc, false))
                {
                    return sonuc;
                }
                if (string.IsNullOrEmpty(anahtar))
                {
                    sonuc.Message = String.Format("{0}: {1} boş, kayıt alınmadı.", islem, anahtarAdi);
                    return sonuc;
                }
                Yaz(kullanici.KullaniciAdi, islem, anahtar, Xml(kayit));
                sonuc.Success = true;
                sonuc.Message = "Kaydedildi: " + anahtar;
            }
            return sonuc;
        }

        /// <summary>
        /// Checks the user and password (a record: those of the user's sign-in) and fills in what
        /// the reply orders: a new password at sign-in, the message once per user, the update on
        /// every reply. A new password counts from the next sign-in.
        /// </summary>
        private bool Dogrula(Kullanici kullanici, Sonuc sonuc, bool oturumAc)
        {
            string ad = kullanici == null ? null : kullanici.KullaniciAdi;
            string oturumSifresi;
            if (ad == null || !sifreler.ContainsKey(ad)
                || (oturumAc ? GecerliSifre(ad) != kullanici.Sifre : !oturumlar.TryGetValue(ad, out oturumSifresi) || oturumSifresi != kullanici.Sifre))
            {
                sonuc.Message = "Kullanıcı adı veya şifre hatalı.";
                return false;
            }
            string yeni;
            if (oturumAc && yeniSifreler.TryGetValue(ad, out yeni) && kullanici.Sifre != yeni)
            {
                Yaz(ad, "SifreDegisti", yeni, "");
                sonuc.kAdi = ad;
                sonuc.Sifre = yeni;
            }
            if (!string.IsNullOrEmpty(duyuru) && SonSatir(ad, "Duyuru") == null)
            {
                Yaz(ad, "Duyuru", "", duyuru);
                sonuc.hata = duyuru;
            }
            if (!string.IsNullOrEmpty(guncelleme))
            {
                sonuc.updateInfo = guncelleme;
            }
            return true;
        }

        private string GecerliSifre(string ad)
        {
            string[] degisiklik = SonSatir(ad, "SifreDegisti");
            return degisiklik == null ? sifreler[ad] : degisiklik[3];
        }

        private string[] SonSatir(string ad, string islem)
        {
            if (!File.Exists(dosya))
            {
                return null;
            }
            return File.ReadAllLines(dosya, new UTF8Encoding(false)).Select(s => s.Split('\t')).LastOrDefault(s => s.Length > 4 && s[1] == ad && s[2] == islem);
        }

        private void Yaz(string ad, string islem, string anahtar, string veri)
        {
            string satir = String.Join("\t", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture), ad, islem, anahtar, veri.Replace('\t', ' ').Replace('\r', ' ').Replace('\n', ' '));
            File.AppendAllText(dosya, satir + Environment.NewLine, new UTF8Encoding(false));
        }

        private static string Xml(object kayit)
        {
            StringBuilder metin = new StringBuilder();
            using (System.Xml.XmlWriter yazici = System.Xml.XmlWriter.Create(metin, new System.Xml.XmlWriterSettings { OmitXmlDeclaration = true }))
            {
                new DataContractSerializer(kayit.GetType()).WriteObject(yazici, kayit);
            }
            return metin.ToString();
        }
    }
}
