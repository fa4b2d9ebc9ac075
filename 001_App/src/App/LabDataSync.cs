/*
 * Pushes local lab records to a WCF lab service, logging progress to a tray window. RunSync is the
 * entry point: it takes a per-machine lock record through BilgisayarBLL, signs in with OturumAc to
 * get the server's date, then runs six passes in a fixed order (deleted records, reports, samples,
 * customers, buildings, building users), and finally releases the lock and closes or aborts the
 * client. Each pass fetches its rows into a static list, then sends them one at a time through a
 * per-record method. That method renews the lock, calls the service, checks the result with
 * SonucKontrol and writes a ckanabilir flag back, after which the pass stores an audit row through
 * YapilanIslemlerBLL. All state lives in static fields shared by these methods, and MainForm must
 * be set before RunSync because logging, progress and status all go through it.
 */
using LabClient.LabService;
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.ServiceModel;
using System.Windows.Forms;
using Entity;

namespace App
{
    public static class LabDataSync
    {
        #region Fields

        /// <summary>
        /// Lock period in seconds, as Kalan reads it. RunSync and KilidiYenile write it both to the
        /// machine record and to _Bilgisayar.IslemPeriyod, and KilidiYenile renews the lock once 2
        /// or fewer of these seconds are left.
        /// </summary>
        private const int MAX_COUNT = 15;
        /// <summary>
        /// Credentials built by OturumAc and sent with every service call; it stays null until a
        /// sign-in has read the session.
        /// </summary>
        private static Kullanici _kullanici;
        /// <summary>
        /// Sign-in result from OturumAc. RunSync clears it first, then reads Success to decide
        /// whether the passes run and whether the failure path releases the lock.
        /// </summary>
        private static SonucOfNullableOfdateTime5F2dSckg _sonuc;
        /// <summary>
        /// Date returned by the server at sign-in. The report, sample and deleted-record fetches
        /// pass it as their Tarih filter; only a successful sign-in replaces it.
        /// </summary>
        private static DateTime? _serverTime;
        /// <summary>
        /// Next tray item id; Log takes it with post-increment and nothing resets it.
        /// </summary>
        private static int _toplamIslem;
        /// <summary>
        /// Set to true by any pass whose fetch returned at least one record; RunSync clears it per
        /// run and uses it to choose between the completion message and the nothing-found message.
        /// </summary>
        private static bool _IslemBulundu;
        /// <summary>
        /// Machine record used as the lock. RunSync sets it from the lookup or from a new record;
        /// Kalan, KilidiYenile and IslemBitti all read or change it, so none of them may run before
        /// RunSync has set it.
        /// </summary>
        private static Bilgisayar _Bilgisayar;
        /// <summary>
        /// Start of the locked run, set once in RunSync; KilidiYenile does not move it.
        /// </summary>
        private static DateTime _baslangicZamani;
        /// <summary>
        /// Tray window behind MainForm.
        /// </summary>
        private static UpdateNotifierForm _frm;

        #endregion Fields

        #region Properties

        /// <summary>
        /// Service proxy shared by all send methods. It is created when the class is first used and
        /// replaced by RunSync whenever it is null, closed or faulted.
        /// </summary>
        private static LabServicesClient _client = new LabServicesClient();

        /// <summary>
        /// Rows for the report pass. RaporlariGetir replaces the list and RaporlariAktar swaps in
        /// an empty one after its loop; the other list fields below follow the same pattern for
        /// their own pass.
        /// </summary>
        private static List<Raporlar> _raporlar = new List<Raporlar>();

        /// <summary>
        /// Samples fetched by NumuneleriGetir for the sample pass.
        /// </summary>
        private static List<NumuneNo> _numunelerNo = new List<NumuneNo>();

        /// <summary>
        /// Customers fetched by MusterileriGetir.
        /// </summary>
        private static List<Entity.Musteri> _musteri = new List<Entity.Musteri>();

        /// <summary>
        /// Buildings fetched by YapilariGetir.
        /// </summary>
        private static List<Yapi> _yapilar = new List<Yapi>();

        /// <summary>
        /// Building user rows fetched by YapiKullanicilariniGetir.
        /// </summary>
        private static List<YapiUsers> _yapiyonetici = new List<YapiUsers>();

        /// <summary>
        /// Deleted-record entries fetched by SilinenKayitlariGetir.
        /// </summary>
        private static List<SilinenKayitlar> _silinenKayitlar = new List<SilinenKayitlar>();

        /// <summary>
        /// Start time that Kalan measures from.
        /// </summary>
        private static DateTime BaslangicZamani
        {
            get { return _baslangicZamani; }
            set { _baslangicZamani = value; }
        }

        /// <summary>
        /// Must be set by the host before RunSync, because Log, the progress and status calls and
        /// the Application.Exit calls all use it without a null check. The getter is private, so
        /// only this class reads it.
        /// </summary>
        public static UpdateNotifierForm MainForm 
        { 
            private get { return _frm; } 
            set { _frm = value; } 
        }

        /// <summary>
        /// Seconds left on the lock, measured from the start of the run rather than from the last
        /// renewal. The cast truncates, so 12.9 seconds counts as 12 and gives 3. After a renewal
        /// at 14 seconds Kalan is 15 - 14 = 1 and keeps falling, so from then on each KilidiYenile
        /// call renews again.
        /// </summary>
        private static int Kalan
        {
            get
            {
                int islemPeriyod = _Bilgisayar.IslemPeriyod;
                DateTime simdi = DateTime.Now;
                TimeSpan timeSpan = simdi.Subtract(BaslangicZamani);
                // The whole elapsed time counts, also past a minute. With IslemPeriyod 15 and 13
                // seconds elapsed, Kalan is 2.
                return islemPeriyod - (int) timeSpan.TotalSeconds;
            }
        }
        #endregion Properties

        #region Methods

        /// <summary>
        /// Handles the side effects a service result can carry, for sign-in and for every send
        /// method, before the caller looks at Success. The typed sign-in result is passed here as
        /// well. A null result is skipped here, and the caller's following Success read then
        /// throws, which lands in that caller's general catch.
        /// </summary>
        private static void SonucKontrol(this Sonuc sonuc)
        {
            if (sonuc == null) return;

            // A non-null user name from the server replaces the stored credentials in
            // GenelIslemler, together with the password from the same result.
            if (sonuc.kAdi != null)
            {
                GenelIslemler.kAdi = sonuc.kAdi;
                GenelIslemler.Sifre = sonuc.Sifre;
            }

            // MessageBox.Show is modal, so the run waits here until the message is dismissed; the
            // result is then processed further.
            if (sonuc.hata != null)
            {
                MessageBox.Show(sonuc.hata);
            }

            // An update notice first logs out, then starts the update, and only then queues the
            // exit on the form.
            if (sonuc.updateInfo != null)
            {
                ClientSession.LogOut();
                ClientSession.GuncellemeBaslat();
                // Application.Exit closes and disposes the forms on the thread that calls it, so it
                // runs on the form's thread. It returns to its caller, so the calling method still
                // goes on to read Success.
                MainForm.Invoke(new MethodInvoker(Application.Exit));
            }
        }

        /// <summary>
        /// Adds one line to the tray window. MainForm is used without a null check, so it must be
        /// set before RunSync. Id takes the post-incremented _toplamIslem, so the first item gets
        /// 0. The counter is not reset here and keeps growing across runs.
        /// </summary>
        private static void Log(string mesaj, Priority oncelik, bool ePostaGonder = false)
        {
            TrayItem item = null;
            try
            {
                item = new TrayItem();
                item.Id = _toplamIslem++;
                item.Islem = mesaj;
                item.ImageIndex = oncelik;
                item.ShowToolTipBalon = ePostaGonder;
                MainForm.AddItemToList(item);
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        public static void LogError(string mesaj, bool ePostaGonder = false)
        {
            Log(mesaj, Priority.Critical, ePostaGonder);
        }

        private static void LogInfo(string mesaj, bool ePostaGonder = false)
        {
            Log(mesaj, Priority.None, ePostaGonder);
        }

        private static void LogMedium(string mesaj, bool ePostaGonder = false)
        {
            Log(mesaj, Priority.Medium, ePostaGonder);
        }

        private static void LogLow(string mesaj, bool ePostaGonder = false)
        {
            Log(mesaj, Priority.Low, ePostaGonder);
        }

        private static void LogHigh(string mesaj, bool ePostaGonder = false)
        {
            Log(mesaj, Priority.High, ePostaGonder);
        }

        /// <summary>
        /// Signs in for this run. It catches every error and never rethrows, so RunSync learns the
        /// outcome from _sonuc alone: null if anything threw before the service call returned,
        /// otherwise whatever that call returned.
        /// </summary>
        private static void OturumAc()
        {
            Kullanici kullanici = null;
            try
            {
                LogMedium("Sunucuya bağlanılıyor...", false);
                // Credentials come from the client session and are saved as the kAdi and Sifre
                // settings before the server is asked, so they are stored even if the call below
                // fails.
                var oturum = ClientSession.OturumBilgisiGetir();
                kullanici = new Kullanici();
                kullanici.KullaniciAdi = oturum.KullaniciAdi;
                kullanici.Sifre = oturum.Sifre;
                _kullanici = kullanici;
                GenelIslemler.AyarKaydet("kAdi", oturum.KullaniciAdi);
                GenelIslemler.AyarKaydet("Sifre", oturum.Sifre);

                // The server checks the credentials and returns a date. _sonuc is assigned before
                // SonucKontrol runs, so RunSync still sees the result if that check throws.
                _sonuc = _client.KullaniciSorguTarihiGetir(_kullanici);
                SonucKontrol(_sonuc);
                if (_sonuc.Success)
                {
                    LogInfo("Sunucuya bağlanıldı.", false);
                    // Only a successful sign-in replaces _serverTime; the date-filtered passes run
                    // after this in the same RunSync call.
                    _serverTime = _sonuc.Data;
                }
                else
                {
                    // A rejected sign-in is logged with the mail flag on; RunSync then releases
                    // the lock because Success is false.
                    LogError(String.Format("Giden Değerler:{0}; {1}", _sonuc, _sonuc.Message), true);
                }
            }
            catch (EndpointNotFoundException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (TimeoutException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (SqlException s)
            {
                LogError("Baglanti Hatası:" + s.Message, true);
            }
            catch (Exception ex)
            {
                // Any other error is written to the error store before being shown in the tray.
                GenelIslemler.HataKaydet(ex, null, new string[0]);
                LogError(ex.Message, true);
            }
        }

        /// <summary>
        /// Loads the reports for the pass, passing the server date as the Tarih filter. Errors
        /// rethrow to RaporlariAktar, which rethrows them to RunSync.
        /// </summary>
        private static void RaporlariGetir()
        {
            PrmRaporlar prmRaporlar = null;
            try
            {
                prmRaporlar = new PrmRaporlar();
                prmRaporlar.Tarih = _serverTime;
                _raporlar = RaporlarBLL.RaporlariGetir(prmRaporlar);
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Report pass: fetches the reports, sends each one through RaporAktar and writes one audit
        /// row per report. Returns true when at least one report failed, and false when all went
        /// through or none were found. Any exception from the fetch, logging or audit write is not
        /// caught here. It ends the whole RunSync, skipping the later passes and the lock release.
        /// </summary>
        private static bool RaporlariAktar()
        {
            decimal bakilan = 0;
            int sayi = 0;
            decimal toplam = 0;
            bool eksik = false;
            string log = "";
            bool bulundu = false;
            YapilanIslemler Islem;

            try
            {
                LogMedium("Raporlarda eksik belge aranıyor...", false);

                RaporlariGetir();
                LogInfo("Gelen rapor sayısı : ", false);
                // An empty fetch skips the loop and leaves _IslemBulundu as it was.
                if (_raporlar.Count > 0)
                {
                    LogMedium("Raporlarda eksik belge aranıyor...", false);

                    // The flag is set as soon as any record is found and before any send, so a
                    // pass whose sends all fail still counts as work found.
                    _IslemBulundu = true;
                    toplam = _raporlar.Count;

                    foreach (Raporlar dr in _raporlar)
                    {
                        bulundu = true;
                        bakilan += 1;

                        // bakilan and toplam are decimal, so the division keeps its fraction. With
                        // 3 reports the bar goes 33, 67, 100, because Convert.ToInt32 rounds 33.33
                        // down and 66.67 up.
                        MainForm.SetProgress(Convert.ToInt32((bakilan / toplam) * 100));

                        // A failed send does not stop the loop; the report is counted in sayi and
                        // the remaining reports are still tried.
                        if (!RaporAktar(dr))
                        {
                            eksik = true;
                            sayi++;
                            LogError("Aktarılamayan rapor: " + dr.RaporNo, false);
                            bulundu = false;
                        }

                        // Each report gets an audit row whether it was sent or not; ePostaGonder
                        // records the outcome and is true for a sent report.
                        Islem = new YapilanIslemler();
                        Islem.RaporNo = dr.RaporNo;
                        Islem.TabloAdi = "Raporlar";
                        Islem.AlanAdi = "RaporNo";
                        Islem.ePostaGonder = bulundu;
                        Islem.Tarih = DateTime.Now;
                        Islem.Aciklama = "Rapor Tamamlama Kontrolü Yapıldı";
                        YapilanIslemlerBLL.YapilanIslemleriEkle(Islem, null);
                        // Rebuilt on every pass through the loop, so after the last report it
                        // holds the final totals. With 5 reports and 1 failure it reads Kayıt
                        // sayısı:5, bakılanlar:5, Eksik kayıt:1, and the summary line below
                        // appends it.
                        log = String.Format("Analiz tamamlanmıştır. Kayıt sayısı:{0}, bakılanlar:{1}, Eksik kayıt:{2}", toplam, bakilan, sayi);
                        MainForm.SetStatusText(log);
                    }

                    if (eksik)
                    {
                        LogHigh("Bazı raporlar sunucuya aktarılamadı. " + log, false);
                    }
                    else
                    {
                        LogInfo("Raporlar sunucuya aktarıldı. " + log, false);
                    }
                    // The bar goes back to 0, and the list is emptied so the sent rows are not
                    // held until the next fetch.
                    MainForm.SetProgress(0);
                    _raporlar = new List<Raporlar>();
                    return eksik;
                }
                LogLow("Gelen rapor bulunamadı...", false);
                return false;
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        private static void NumuneleriGetir()
        {
            PrmNumuneno prm = null;
            try
            {
                prm = new PrmNumuneno();
                // Samples use the same server date filter as reports.
                prm.Tarih = _serverTime;
                _numunelerNo = NumuneNoBLL.NumunenoleriGetir(prm);
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Same flow as RaporlariAktar, for samples fetched from the server time onward, each sent
        /// through NumuneAktar.
        /// </summary>
        private static bool NumuneleriAktar()
        {
            decimal bakilan = 0;
            int sayi = 0;
            decimal toplam = 0;
            bool eksik = false;
            string log = "";
            bool bulundu = false;
            YapilanIslemler Islem;

            try
            {
                LogMedium("Numunelerde eksik belge aranıyor...", false);

                NumuneleriGetir();
                LogInfo("Gelen numune sayısı : ", false);
                if (_numunelerNo.Count > 0)
                {
                    LogMedium("Numunelerde eksik belge aranıyor...", false);

                    // As in the report pass, finding any sample marks the run as having work
                    // before anything is sent.
                    _IslemBulundu = true;
                    toplam = _numunelerNo.Count;

                    foreach (NumuneNo dr in _numunelerNo)
                    {
                        bulundu = true;
                        bakilan += 1;

                        MainForm.SetProgress(Convert.ToInt32((bakilan / toplam) * 100));

                        if (!NumuneAktar(dr))
                        {
                            eksik = true;
                            sayi++;
                            LogError("Aktarılamayan numune: " + dr.NumuneKayitTipi, false);
                            bulundu = false;
                        }

                        Islem = new YapilanIslemler();
                        // The sample's NumuneKayitTipi goes into the RaporNo column of the audit
                        // row.
                        Islem.RaporNo = dr.NumuneKayitTipi;
                        Islem.TabloAdi = "NumuneNo";
                        Islem.AlanAdi = "NumuneKayitTipi";
                        Islem.ePostaGonder = bulundu;
                        Islem.Tarih = DateTime.Now;
                        Islem.Aciklama = "Tamamlama Kontrolü Yapıldı";
                        YapilanIslemlerBLL.YapilanIslemleriEkle(Islem, null);
                        log = String.Format("Analiz tamamlanmıştır. Kayıt sayısı:{0}, bakılanlar:{1}, Eksik kayıt:{2}", toplam, bakilan, sayi);
                        MainForm.SetStatusText(log);
                    }

                    if (eksik)
                    {
                        LogHigh("Bazı numuneler sunucuya aktarılamadı. " + log, false);
                    }
                    else
                    {
                        LogInfo("Numuneler sunucuya aktarıldı. " + log, false);
                    }
                    MainForm.SetProgress(0);
                    _numunelerNo = new List<NumuneNo>();
                    return eksik;
                }
                LogLow("Gelen numune bulunamadı...", false);
                return false;
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Sends one report, with its linked sample attached when one exists. Returns true only
        /// after the server accepted the report and the local flags were saved. A rejection or any
        /// general error sets the report's ckanabilir to "0". Connection, timeout and SQL errors
        /// only log and leave the flag as it was. Every failure returns false instead of throwing,
        /// including a SQL error while saving the flags after acceptance.
        /// </summary>
        private static bool RaporAktar(Raporlar rapor)
        {
            Rapor dr_ = null;
            NumuneNo numune = null;
            Numuneno nNo = null;
            Sonuc sonuc = null;
            PrmNumuneno prm = null;
            try
            {
                // Renews the lock before each send so that a long pass keeps the machine record
                // current.
                KilidiYenile();
                dr_ = new Rapor();
                // The local report's properties are copied onto the service Rapor, and the linked
                // sample is then looked up by the report's NumuneNo with an empty Siralama.
                PropertyCopier.CopyProperties(rapor, dr_);
                prm = new PrmNumuneno();
                prm.NumuneNo = rapor.NumuneNo;
                prm.Siralama = "";
                numune = NumuneNoBLL.NumunenoGetir(prm);
                if (numune != null)
                {
                    // A sample that is found is converted, with its Beton, Celik and Karot data,
                    // and set as the outgoing report's NumuneNo.
                    ServisNumunesiOlustur(numune, out nNo);
                    dr_.NumuneNo = nNo;
                }

                sonuc = _client.RaporKaydet(_kullanici, dr_);
                SonucKontrol(sonuc);
                if (sonuc.Success)
                {
                    // The report is marked "1" and saved first. The sample is marked "1" only when
                    // one was attached, so a sample sent this way is flagged along with its
                    // report.
                    rapor.ckanabilir = "1";
                    RaporlarBLL.RaporlariDegistir(rapor, null);
                    if (numune != null)
                    {
                        numune.ckanabilir = "1";
                        NumuneNoBLL.NumunenolariDegistir(numune, null);
                    }
                    return true;
                }
                // A rejection becomes an AppException, which the general catch below turns into a
                // logged error and a "0" flag.
                throw new AppException(String.Format("Giden Değerler:{0}; {1}", sonuc, sonuc.Message));
            }
            catch (EndpointNotFoundException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (TimeoutException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (SqlException s)
            {
                LogError("Baglanti Hatası:" + s.Message, true);
            }
            catch (Exception ex)
            {
                // The error is wrapped with the report number before logging. A failure while
                // saving the "0" flag is logged on its own and does not escape.
                Exception hata = new Exception("Bagdan Gelen Hata:" + rapor.RaporNo, ex);
                GenelIslemler.HataKaydet(hata, null, new string[0]);
                try
                {
                    rapor.ckanabilir = "0";
                    RaporlarBLL.RaporlariDegistir(rapor, null);
                }
                catch (Exception exs)
                {
                    GenelIslemler.HataKaydet(exs, null, new string[0]);
                }
            }
            return false;
        }

        /// <summary>
        /// Same rules as RaporAktar, for a sample sent on its own: the flag is "1" only after
        /// acceptance, "0" after a rejection or other general error, and unchanged after a
        /// connection, timeout or SQL failure.
        /// </summary>
        private static bool NumuneAktar(NumuneNo dr)
        {
            Numuneno nNo;
            Sonuc sonuc = null;
            try
            {
                KilidiYenile();
                // nNo is built with any Beton, Celik and Karot data before the send. An error
                // there goes to the general catch and sets the flag to "0".
                ServisNumunesiOlustur(dr, out nNo);

                sonuc = _client.NumuneNoKaydet(_kullanici, nNo);
                SonucKontrol(sonuc);
                if (sonuc.Success == true)
                {
                    dr.ckanabilir = "1";
                    NumuneNoBLL.NumunenolariDegistir(dr, null);
                    return true;
                }
                throw new AppException(String.Format("Giden Değerler:{0}; {1}", sonuc, sonuc.Message));
            }
            catch (EndpointNotFoundException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (TimeoutException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (SqlException s)
            {
                LogError("Baglanti Hatası:" + s.Message, true);
            }
            catch (Exception ex)
            {
                Exception hata = new Exception("Bagdan Gelen Hata:" + dr.NumuneKayitTipi, ex);
                GenelIslemler.HataKaydet(hata, null, new string[0]);
                try
                {
                    dr.ckanabilir = "0";
                    NumuneNoBLL.NumunenolariDegistir(dr, null);
                }
                catch (Exception exs)
                {
                    GenelIslemler.HataKaydet(exs, null, new string[0]);
                }
            }
            return false;
        }

        /// <summary>
        /// Converts a local sample into the service Numuneno. The sample's own properties are
        /// copied first. Then Beton, Celik and Karot are each looked up by NumuneKayitTipi with
        /// Detayli set and, when found, copied with their child rows into the matching service
        /// types. This method does not set the property of a kind that is not found. Errors are not
        /// caught here and reach the calling send method.
        /// </summary>
        private static void ServisNumunesiOlustur(NumuneNo dr, out Numuneno nNo)
        {
            nNo = new Numuneno();
            PropertyCopier.CopyProperties(dr, nNo);

            PrmBeton prmBeton = new PrmBeton();
            prmBeton.NumuneKayitTipi = dr.NumuneKayitTipi;
            prmBeton.Detayli = true;
            Entity.Beton beton = BetonBLL.BetonGetir(prmBeton);
            if (beton != null)
            {
                LabClient.LabService.Beton servisBeton = new LabClient.LabService.Beton();
                List<LabClient.LabService.BetonNumune> betonNumuneler = new List<LabClient.LabService.BetonNumune>();
                PropertyCopier.CopyProperties(beton, servisBeton);
                // Each child row is copied into a new service object. The loop needs
                // BetonNumuneler to be non-null, or it throws; the Celik and Karot loops below
                // have the same need.
                foreach (Entity.BetonNumune betonNumune in beton.BetonNumuneler)
                {
                    LabClient.LabService.BetonNumune servisBetonNumune = new LabClient.LabService.BetonNumune();
                    PropertyCopier.CopyProperties(betonNumune, servisBetonNumune);
                    betonNumuneler.Add(servisBetonNumune);
                }
                servisBeton.BetonNumuneler = betonNumuneler;
                nNo.Beton = servisBeton;
            }

            PrmCelik prmCelik = new PrmCelik();
            prmCelik.NumuneKayitTipi = dr.NumuneKayitTipi;
            prmCelik.Detayli = true;
            Entity.Celik celik = CelikBLL.CelikGetir(prmCelik);
            if (celik != null)
            {
                LabClient.LabService.Celik servisCelik = new LabClient.LabService.Celik();
                List<LabClient.LabService.CelikNumune> celikNumuneler = new List<LabClient.LabService.CelikNumune>();
                PropertyCopier.CopyProperties(celik, servisCelik);
                foreach (Entity.CelikNumune celikNumune in celik.CelikNumuneler)
                {
                    LabClient.LabService.CelikNumune servisCelikNumune = new LabClient.LabService.CelikNumune();
                    PropertyCopier.CopyProperties(celikNumune, servisCelikNumune);
                    celikNumuneler.Add(servisCelikNumune);
                }
                servisCelik.CelikNumuneler = celikNumuneler;
                nNo.Celik = servisCelik;
            }

            PrmKarot prmKarot = new PrmKarot();
            prmKarot.NumuneKayitTipi = dr.NumuneKayitTipi;
            prmKarot.Detayli = true;
            Entity.Karot karot = KarotBLL.KarotGetir(prmKarot);
            if (karot != null)
            {
                LabClient.LabService.Karot servisKarot = new LabClient.LabService.Karot();
                PropertyCopier.CopyProperties(karot, servisKarot);
                List<LabClient.LabService.KarotNumune> karotNumuneler = new List<LabClient.LabService.KarotNumune>();
                foreach (Entity.KarotNumune karotNumune in karot.KarotNumuneler)
                {
                    LabClient.LabService.KarotNumune servisKarotNumune = new LabClient.LabService.KarotNumune();
                    PropertyCopier.CopyProperties(karotNumune, servisKarotNumune);
                    karotNumuneler.Add(servisKarotNumune);
                }
                servisKarot.KarotNumuneler = karotNumuneler;
                nNo.Karot = servisKarot;
            }
        }

        /// <summary>
        /// Customers are selected by passing ckanabilir "0" as the filter rather than a date; "0"
        /// is also the value KayitAktar writes back after a rejected send.
        /// </summary>
        private static void MusterileriGetir()
        {
            PrmMusteri prm = null;
            try
            {
                prm = new PrmMusteri();
                prm.ckanabilir = "0";
                _musteri = MusteriBLL.MusterileriGetir(prm);
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Same flow as RaporlariAktar, for customers. The return value follows the same rule.
        /// </summary>
        private static bool MusterileriAktar()
        {
            decimal bakilan = 0;
            int sayi = 0;
            decimal toplam = 0;
            bool eksik = false;
            string log = "";
            bool bulundu = false;
            YapilanIslemler Islem;

            try
            {
                LogMedium("Musterilere mesaj gidiyor...", false);

                MusterileriGetir();
                LogInfo("Gelen rapor sayısı : ", false);
                if (_musteri.Count > 0)
                {
                    LogMedium("Raporlarda eksik belge aranıyor...", false);

                    _IslemBulundu = true;
                    toplam = _musteri.Count;

                    foreach (Entity.Musteri dr in _musteri)
                    {
                        bulundu = true;
                        bakilan += 1;

                        MainForm.SetProgress(Convert.ToInt32((bakilan / toplam) * 100));

                        // Resolves to the Entity.Musteri overload of KayitAktar.
                        if (!KayitAktar(dr))
                        {
                            eksik = true;
                            sayi++;
                            LogError("Aktarılamayan müşteri: " + dr.Mstr_Unvan, false);
                            bulundu = false;
                        }

                        Islem = new YapilanIslemler();
                        Islem.RaporNo = dr.Mstr_Unvan;
                        Islem.TabloAdi = "Musteri";
                        Islem.AlanAdi = "Mstr_Unvan";
                        Islem.ePostaGonder = bulundu;
                        Islem.Tarih = DateTime.Now;
                        Islem.Aciklama = "Tamamlama Kontrolü Yapıldı";
                        YapilanIslemlerBLL.YapilanIslemleriEkle(Islem, null);
                        log = String.Format("Analiz tamamlanmıştır. Kayıt sayısı:{0}, bakılanlar:{1}, Eksik kayıt:{2}", toplam, bakilan, sayi);
                        MainForm.SetStatusText(log);
                    }

                    if (eksik)
                    {
                        LogHigh("Bazı müşteriler sunucuya aktarılamadı. " + log, false);
                    }
                    else
                    {
                        LogInfo("Müşteriler sunucuya aktarıldı. " + log, false);
                    }
                    MainForm.SetProgress(0);
                    _musteri = new List<Entity.Musteri>();
                    return eksik;
                }
                LogLow("Gelen rapor bulunamadı...", false);
                return false;
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Customer counterpart of RaporAktar, without a linked sample. The copied service Musteri
        /// is sent through MusteriKaydet, and the string flag follows the same "1"/"0" rules.
        /// </summary>
        private static bool KayitAktar(Entity.Musteri _mus)
        {
            LabClient.LabService.Musteri servisMusteri = null;
            Sonuc sonuc = null;
            try
            {
                KilidiYenile();
                servisMusteri = new LabClient.LabService.Musteri();
                PropertyCopier.CopyProperties(_mus, servisMusteri);

                sonuc = _client.MusteriKaydet(_kullanici, servisMusteri);
                SonucKontrol(sonuc);
                if (sonuc.Success == true)
                {
                    _mus.ckanabilir = "1";
                    MusteriBLL.MusterileriDegistir(_mus, null);
                    return true;
                }
                throw new AppException(String.Format("Giden Değerler:{0}; {1}", sonuc, sonuc.Message));
            }
            catch (EndpointNotFoundException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (TimeoutException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (SqlException s)
            {
                LogError("Baglanti Hatası:" + s.Message, true);
            }
            catch (Exception ex)
            {
                Exception hata = new Exception("Bagdan Gelen Hata:" + _mus.Mstr_Unvan, ex);
                GenelIslemler.HataKaydet(hata, null, new string[0]);
                try
                {
                    _mus.ckanabilir = "0";
                    MusteriBLL.MusterileriDegistir(_mus, null); 
                }
                catch (Exception exs)
                {
                    GenelIslemler.HataKaydet(exs, null, new string[0]);
                }
            }
            return false;
        }

        /// <summary>
        /// Buildings are picked by the same ckanabilir "0" filter as customers.
        /// </summary>
        private static void YapilariGetir()
        {
            PrmYapi prm = null;
            try
            {
                prm = new PrmYapi();
                prm.ckanabilir = "0";
                _yapilar = YapiBLL.YapilariGetir(prm);
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Same flow as RaporlariAktar, for buildings.
        /// </summary>
        private static bool YapilariAktar()
        {
            decimal bakilan = 0;
            int sayi = 0;
            decimal toplam = 0;
            bool eksik = false;
            string log = "";
            bool bulundu = false;
            YapilanIslemler Islem;

            try
            {
                LogMedium("Yapılara mesaj gidiyor...", false);

                YapilariGetir();
                LogInfo("Gelen rapor sayısı : ", false);
                if (_yapilar.Count > 0)
                {
                    LogMedium("Raporlarda eksik belge aranıyor...", false);

                    _IslemBulundu = true;
                    toplam = _yapilar.Count;

                    foreach (Yapi dr in _yapilar)
                    {
                        bulundu = true;
                        bakilan += 1;

                        MainForm.SetProgress(Convert.ToInt32((bakilan / toplam) * 100));

                        // Resolves to the Yapi overload, which sends a Structure.
                        if (!KayitAktar(dr))
                        {
                            eksik = true;
                            sayi++;
                            LogError("Aktarılamayan yapı: " + dr.Yapi_Isim, false);
                            bulundu = false;
                        }

                        Islem = new YapilanIslemler();
                        Islem.RaporNo = dr.Yapi_Isim;
                        Islem.TabloAdi = "Yapi";
                        Islem.AlanAdi = "Yapi_Isim";
                        Islem.ePostaGonder = bulundu;
                        Islem.Tarih = DateTime.Now;
                        Islem.Aciklama = "Tamamlama Kontrolü Yapıldı";
                        YapilanIslemlerBLL.YapilanIslemleriEkle(Islem, null);
                        log = String.Format("Analiz tamamlanmıştır. Kayıt sayısı:{0}, bakılanlar:{1}, Eksik kayıt:{2}", toplam, bakilan, sayi);
                        MainForm.SetStatusText(log);
                    }

                    if (eksik)
                    {
                        LogHigh("Bazı yapılar sunucuya aktarılamadı. " + log, false);
                    }
                    else
                    {
                        LogInfo("Yapılar sunucuya aktarıldı. " + log, false);
                    }
                    MainForm.SetProgress(0);
                    _yapilar = new List<Yapi>();
                    return eksik;
                }
                LogLow("Gelen rapor bulunamadı...", false);
                return false;
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Building counterpart of the customer KayitAktar. The Yapi is copied onto a service
        /// Structure and sent through YapiKaydet, with the same "1"/"0" flag handling.
        /// </summary>
        private static bool KayitAktar(Yapi yapi)
        {
            Structure servisYapi = null;
            Sonuc sonuc = null;
            try
            {
                KilidiYenile();
                servisYapi = new Structure();
                PropertyCopier.CopyProperties(yapi, servisYapi);

                sonuc = _client.YapiKaydet(_kullanici, servisYapi);
                SonucKontrol(sonuc);
                if (sonuc.Success == true)
                {
                    yapi.ckanabilir = "1";
                    YapiBLL.YapilariDegistir(yapi, null);
                    return true;
                }
                throw new AppException(String.Format("Giden Değerler:{0}; {1}", sonuc, sonuc.Message));
            }
            catch (EndpointNotFoundException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (TimeoutException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (SqlException s)
            {
                LogError("Baglanti Hatası:" + s.Message, true);
            }
            catch (Exception ex)
            {
                Exception hata = new Exception("Bagdan Gelen Hata:" + yapi.Yapi_Isim, ex);
                GenelIslemler.HataKaydet(hata, null, new string[0]);
                try
                {
                    yapi.ckanabilir = "0";
                    YapiBLL.YapilariDegistir(yapi, null);
                }
                catch (Exception exs)
                {
                    GenelIslemler.HataKaydet(exs, null, new string[0]);
                }
            }
            return false;
        }

        /// <summary>
        /// Building users are fetched with a new, empty PrmYapiUsers, so no date or flag value is
        /// set on the filter here.
        /// </summary>
        private static void YapiKullanicilariniGetir()
        {
            try
            {
                _yapiyonetici = YapiUsersBLL.YapiUsersGetir(new PrmYapiUsers(), null);
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Same flow as RaporlariAktar, for building users.
        /// </summary>
        private static bool YapiKullanicilariniAktar()
        {
            decimal bakilan = 0;
            int sayi = 0;
            decimal toplam = 0;
            bool eksik = false;
            string log = "";
            bool bulundu = false;
            YapilanIslemler Islem;

            try
            {
                LogMedium("YapiUsers mesaj gidiyor...", false);

                YapiKullanicilariniGetir();
                LogInfo("Gelen rapor sayısı : ", false);
                if (_yapiyonetici.Count > 0)
                {
                    LogMedium("Raporlarda eksik belge aranıyor...", false);

                    _IslemBulundu = true;
                    toplam = _yapiyonetici.Count;

                    foreach (YapiUsers dr in _yapiyonetici)
                    {
                        bulundu = true;
                        bakilan += 1;

                        MainForm.SetProgress(Convert.ToInt32((bakilan / toplam) * 100));

                        if (!KayitAktar(dr))
                        {
                            eksik = true;
                            sayi++;
                            LogError("Aktarılamayan kullanıcı: " + dr.UserName + dr.YapiAdi, false);
                            bulundu = false;
                        }

                        Islem = new YapilanIslemler();
                        // The audit key joins user name and building name with " - ", while the
                        // error log above joins them with no separator.
                        Islem.RaporNo = dr.UserName + " - " + dr.YapiAdi;
                        Islem.TabloAdi = "YapiUsers";
                        Islem.AlanAdi = "UserName";
                        Islem.ePostaGonder = bulundu;
                        Islem.Tarih = DateTime.Now;
                        Islem.Aciklama = "Tamamlama Kontrolü Yapıldı";
                        YapilanIslemlerBLL.YapilanIslemleriEkle(Islem, null);
                        log = String.Format("Analiz tamamlanmıştır. Kayıt sayısı:{0}, bakılanlar:{1}, Eksik kayıt:{2}", toplam, bakilan, sayi);
                        MainForm.SetStatusText(log);
                    }

                    if (eksik)
                    {
                        LogHigh("Bazı kullanıcılar sunucuya aktarılamadı. " + log, false);
                    }
                    else
                    {
                        LogInfo("Kullanıcılar sunucuya aktarıldı. " + log, false);
                    }
                    MainForm.SetProgress(0);
                    _yapiyonetici = new List<YapiUsers>();
                    return eksik;
                }
                LogLow("Gelen rapor bulunamadı...", false);
                return false;
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Building user counterpart. The row is copied onto LabsUsersAda and sent through
        /// LabsUsersAdaKaydet; the int flag takes 1 after acceptance and 0 after a rejection or
        /// general error.
        /// </summary>
        private static bool KayitAktar(YapiUsers yapiyonetici)
        {
            LabsUsersAda servisKullanici = null;
            Sonuc sonuc = null;
            try
            {
                KilidiYenile();
                servisKullanici = new LabsUsersAda();
                PropertyCopier.CopyProperties(yapiyonetici, servisKullanici);

                sonuc = _client.LabsUsersAdaKaydet(_kullanici, servisKullanici);
                SonucKontrol(sonuc);
                if (sonuc.Success == true)
                {
                    // ckanabilir is an int on this type.
                    yapiyonetici.ckanabilir = 1;
                    YapiUsersBLL.YapiUsersDegistir(yapiyonetici, null);
                    return true;
                }
                throw new AppException(String.Format("Giden Değerler:{0}; {1}", sonuc, sonuc.Message));
            }
            catch (EndpointNotFoundException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (TimeoutException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (SqlException s)
            {
                LogError("Baglanti Hatası:" + s.Message, true);
            }
            catch (Exception ex)
            {
                Exception hata = new Exception("Bagdan Gelen Hata:" + yapiyonetici.UserName, ex);
                GenelIslemler.HataKaydet(hata, null, new string[0]);
                try
                {
                    yapiyonetici.ckanabilir = 0;
                    YapiUsersBLL.YapiUsersDegistir(yapiyonetici, null);
                }
                catch (Exception exs)
                {
                    GenelIslemler.HataKaydet(exs, null, new string[0]);
                }
            }
            return false;
        }

        /// <summary>
        /// Deleted-record entries are filtered by the server date, like reports and samples.
        /// </summary>
        private static void SilinenKayitlariGetir()
        {
            PrmSilinenKayitlar prm = null;
            try
            {
                prm = new PrmSilinenKayitlar();
                prm.Tarih = _serverTime;
                _silinenKayitlar = SilinenKayitlarBLL.SilinenKayitlarGetir(prm);
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Same flow as RaporlariAktar, for deleted records. The audit row takes its table and field
        /// names from each record.
        /// </summary>
        private static bool SilinenKayitlariAktar()
        {
            decimal bakilan = 0;
            int sayi = 0;
            decimal toplam = 0;
            bool eksik = false;
            string log = "";
            bool bulundu = false;
            YapilanIslemler Islem;

            try
            {
                LogMedium("Silinen Kayitlar mesaj gidiyor...", false);

                SilinenKayitlariGetir();
                LogInfo("Gelen rapor sayısı : ", false);
                if (_silinenKayitlar.Count > 0)
                {
                    LogMedium("Silinmiş Kayıtlar aranıyor...", false);

                    _IslemBulundu = true;
                    toplam = _silinenKayitlar.Count;

                    foreach (SilinenKayitlar dr in _silinenKayitlar)
                    {
                        bulundu = true;
                        bakilan += 1;

                        MainForm.SetProgress(Convert.ToInt32((bakilan / toplam) * 100));

                        if (!SilinenKayitAktar(dr))
                        {
                            eksik = true;
                            sayi++;
                            LogError("Aktarılamayan silinmiş kayıt: " + dr.Aciklama, false);
                            bulundu = false;
                        }

                        Islem = new YapilanIslemler();
                        Islem.RaporNo = dr.RaporNoAlanAdiDegeri;
                        Islem.TabloAdi = dr.tableName;
                        Islem.AlanAdi = dr.RaporNoAlanAdi;
                        Islem.ePostaGonder = bulundu;
                        Islem.Tarih = DateTime.Now;
                        Islem.Aciklama = "Silinen Kayıtlar Tamamlama Kontrolü Yapıldı";
                        YapilanIslemlerBLL.YapilanIslemleriEkle(Islem, null);
                        log = String.Format("Analiz tamamlanmıştır. Kayıt sayısı:{0}, bakılanlar:{1}, Eksik kayıt:{2}", toplam, bakilan, sayi);
                        MainForm.SetStatusText(log);
                    }

                    if (eksik)
                    {
                        LogHigh("Bazı silinmiş kayıtlar sunucuya aktarılamadı. " + log, false);
                    }
                    else
                    {
                        LogInfo("Silinmiş kayıtlar sunucuya aktarıldı. " + log, false);
                    }
                    MainForm.SetProgress(0);
                    _silinenKayitlar = new List<SilinenKayitlar>();
                    return eksik;
                }
                LogLow("Silinmiş kayıt bulunamadı...", false);
                return false;
            }
            catch (Exception ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Asks the server to delete one record, named by table, key field and key value. Only an
        /// accepted delete sets the bool ckanabilir to false, and only that case returns true.
        /// Unlike the other send methods, a rejection or general error is only logged, and the
        /// entry's flag is left as it was.
        /// </summary>
        private static bool SilinenKayitAktar(SilinenKayitlar _sil)
        {
            Sonuc sonuc = null;
            GenelSil genelSil = null;
            try
            {
                KilidiYenile();
                genelSil = new GenelSil();
                // The key field name comes from RaporNoAlanAdiGetir, while the audit row in
                // SilinenKayitlariAktar uses the RaporNoAlanAdi property directly.
                genelSil.RaporNoAlanAdi = _sil.RaporNoAlanAdiGetir();
                genelSil.tableName = _sil.tableName;
                genelSil.RaporNo = _sil.RaporNoAlanAdiDegeri;

                sonuc = _client.Delete(_kullanici, genelSil);
                SonucKontrol(sonuc);
                if (sonuc.Success == true)
                {
                    _sil.ckanabilir = false;
                    SilinenKayitlarBLL.SilinenKayitlarDegistir(_sil, null);
                    return true;
                }
                throw new AppException(String.Format("Giden Değerler:{0}; {1}", sonuc, sonuc.Message));
            }
            catch (EndpointNotFoundException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (TimeoutException)
            {
                LogError("Lab Erp Sunucusuna Veri Gönderilemiyor...", true);
            }
            catch (SqlException s)
            {
                LogError("Baglanti Hatası:" + s.Message, true);
            }
            catch (Exception ex)
            {
                GenelIslemler.HataKaydet(ex, null, new string[0]);
            }
            return false;
        }

        /// <summary>
        /// Entry point for one sync run; errors end the application instead of being returned.
        /// Nothing is sent unless the lock lookup returns null. A run that reaches its catch blocks
        /// shows the error and exits the application without calling IslemBitti, so the lock record
        /// keeps its last period.
        /// </summary>
        public static void RunSync()
        {
            bool eksik = false;
            Bilgisayar bilgisayar = null;
            PrmBilgisayar prm = null;
            try
            {
                // Cleared so that only this run's passes decide the final message.
                _IslemBulundu = false;
                // A sign-in that throws leaves _sonuc unset, so an earlier run's result must not stand.
                _sonuc = null;
                // A WCF client cannot be reopened once closed, nor used once faulted. Every run that
                // takes the lock closes or aborts the client, so the next run builds a new one here.
                if (_client == null || _client.State == CommunicationState.Closed || _client.State == CommunicationState.Faulted)
                {
                    _client = new LabServicesClient();
                }
                // The lock is looked up by this machine's name.
                prm = new PrmBilgisayar();
                prm.BilgisayarAdi = Environment.MachineName;
                _Bilgisayar = BilgisayarBLL.BilgisayarGetir(prm, null);
                // The sync only runs when BilgisayarGetir returns null for this machine name. Any
                // record it returns is treated as a run in progress, so this call only logs it.
                // The record written below, with IslemPeriyod set to MAX_COUNT, acts as the lock,
                // and IslemBitti releases it by writing -1.
                if (_Bilgisayar == null)
                {
                    // The start time is taken before the lock is written, so Kalan counts from
                    // just before the record exists.
                    BaslangicZamani = DateTime.Now;
                    bilgisayar = new Bilgisayar();
                    bilgisayar.BilgisayarAdi = Environment.MachineName;
                    bilgisayar.IslemPeriyod = MAX_COUNT;
                    _Bilgisayar = bilgisayar;
                    // The record is written with the full MAX_COUNT period before sign-in, so the
                    // lock is held while OturumAc talks to the server.
                    BilgisayarBLL.BilgisayarGuncelle(_Bilgisayar, MAX_COUNT, null);
                    // OturumAc catches its own errors, so the _sonuc checks below decide whether
                    // anything is sent.
                    OturumAc();
                    if (_sonuc != null)
                    {
                        if (_sonuc.Success)
                        {
                            // Passes run in this order, deleted records first. Each call sits in
                            // the condition of the conditional, so every pass runs even after an
                            // earlier one failed, and eksik ends true if any pass returned true.
                            eksik = SilinenKayitlariAktar();
                            eksik = RaporlariAktar() ? true : eksik;
                            eksik = NumuneleriAktar() ? true : eksik;
                            eksik = MusterileriAktar() ? true : eksik;
                            eksik = YapilariAktar() ? true : eksik;
                            eksik = YapiKullanicilariniAktar() ? true : eksik;
                            // The lock is released first, then the client is closed, and only then
                            // is the summary logged.
                            IslemBitti();
                            _client.Close();
                            // The summary line carries the mail flag in every case, the
                            // nothing-found case included.
                            if (_IslemBulundu)
                            {
                                if (eksik)
                                {
                                    LogHigh("Aktarım tamamlandı, bazı kayıtlar aktarılamadı.", true);
                                }
                                else
                                {
                                    LogInfo("Aktarım tamamlandı.", true);
                                }
                            }
                            else
                            {
                                LogInfo("Aktarılacak kayıt bulunamadı.", true);
                            }
                        }
                    }
                    if (_sonuc == null || !_sonuc.Success)
                    {
                        // A failed sign-in releases the lock too, and aborts the client.
                        IslemBitti();
                        _client.Abort();
                    }
                }
                else
                {
                    // When the lookup returns a record, nothing is sent and the lock is not
                    // touched; the name shown is the one on that record.
                    LogLow("Aktarım başka bir bilgisayarda sürüyor: " + _Bilgisayar.BilgisayarAdi, false);
                }
            }
            catch (SqlException s)
            {
                // Any SQL error that reaches here, including one from the lock lookup, is shown in
                // a message box and then ends the application, without being written to the error
                // store.
                MessageBox.Show(s.Message, "");
                MainForm.Invoke(new MethodInvoker(Application.Exit));
            }
            catch (Exception ex)
            {
                // Other errors are written to the error store first, then shown, then the
                // application exits.
                GenelIslemler.HataKaydet(ex, null, new string[0]);
                MessageBox.Show(ex.Message, "");
                MainForm.Invoke(new MethodInvoker(Application.Exit));
            }
        }

        /// <summary>
        /// Renews the lock when 2 or fewer seconds are left by rewriting the record with MAX_COUNT.
        /// The start time stays fixed at the beginning of the run. At 10 seconds Kalan is 5 and
        /// nothing is written; at 14 seconds it is 1 and the record is rewritten.
        /// </summary>
        private static void KilidiYenile()
        {
            if (Kalan <= 2)
            {
                BilgisayarBLL.BilgisayarGuncelle(_Bilgisayar, MAX_COUNT, null);
                // The local copy is kept at the same period as the stored record, so Kalan reads
                // the value just written.
                _Bilgisayar.IslemPeriyod = MAX_COUNT;
            }
        }

        /// <summary>
        /// Releases the lock by setting the period to -1, first in memory and then in the store.
        /// RunSync calls it on both the success and failure paths of a locked run.
        /// </summary>
        private static void IslemBitti()
        {
            _Bilgisayar.IslemPeriyod = -1;
            BilgisayarBLL.BilgisayarGuncelle(_Bilgisayar, -1, null);
        }

        #endregion Methods
    }
}
