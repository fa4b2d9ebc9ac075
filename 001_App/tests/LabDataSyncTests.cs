using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Threading;
using System.Windows.Forms;
using App;
using App.Tests;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace App.Tests
{
    public class LabDataSyncTests
    {
        private const string Kayitlar = @"
            INSERT INTO Musteri (MusteriNo, Mstr_Unvan, Adres) VALUES ('M1', 'Yıldız İnşaat', 'Ankara');
            INSERT INTO NumuneNo (NumuneKayitTipi, AnaNumuneNo, MusteriNo, Yer) VALUES ('N1', 'N1', 'M1', 'Kolon');
            INSERT INTO Beton (NumuneKayitTipi, BetonSinifi) VALUES ('N1', 'C30');
            INSERT INTO BetonNumune (NumuneKayitTipi, Yas, Dayanim) VALUES ('N1', 7, 38.4), ('N1', 28, 33.2);
            INSERT INTO Raporlar (RaporNo, NumuneNo, AnaRaporNo, MusteriNo, Idx) VALUES ('R1', 'N1', 'R1', 'M1', '7d3c1b6e-0f2a-4c55-9b1e-2f6a0c9d8e11');
            INSERT INTO Yapi (Yapi_Isim, MusteriNo, Sehir, Yibf) VALUES ('Yapı 1', 'M1', 'Ankara', 12345);
            INSERT INTO YapiUsers (UserName, YapiAdi, Ada) VALUES ('ahmet', 'Yapı 1', '101');
            INSERT INTO SilinenKayitlar (Aciklama, tableName, RaporNoAlanAdi, RaporNoAlanAdiDegeri) VALUES ('R0 silindi', 'Raporlar', 'RaporNo', 'R0')";

        [Fact]
        public void Start_places_the_window_and_runs_a_first_sync()
        {
            using (Ortam o = new Ortam())
            {
                o.Sql(Kayitlar);
                o.Form.Show();
                Rectangle alan = Screen.PrimaryScreen.WorkingArea;
                Assert.Equal(new[] { alan.Right, alan.Bottom }, new[] { o.Form.Right, o.Form.Bottom });
                Assert.True(Ortam.Bekle(() => o.Liste().Contains("Aktarım tamamlandı.") && o.Menu("&Tümünü Gor. Geldi İşaretle").Enabled));
                Assert.Contains("LabsUsersAdaKaydet", o.Islemler());
                Assert.Equal(2L, o.Deger("SELECT Tip FROM GuncellemeIstatistik"));
            }
        }

        [Fact]
        public void RunSync_sends_the_six_steps_sets_the_flags_and_writes_audit_rows()
        {
            using (Ortam o = new Ortam())
            {
                o.Sql(Kayitlar);
                o.Aktar();

                Assert.Equal(new[] { "KullaniciSorguTarihiGetir", "Sil", "RaporKaydet", "NumuneNoKaydet", "MusteriKaydet", "YapiKaydet", "LabsUsersAdaKaydet" }, o.Islemler());
                string rapor = o.Alinanlar().Single(s => s[2] == "RaporKaydet")[4];
                Assert.Contains("<BetonNumuneler><BetonNumune><Dayanim>38.4</Dayanim><Yas>7</Yas></BetonNumune>", rapor);
                Assert.Contains("<Unvan>Yıldız İnşaat</Unvan>", o.Alinanlar().Single(s => s[2] == "MusteriKaydet")[4]);
                Assert.Equal("1|1|1|1|1|0", o.Deger(@"SELECT (SELECT ckanabilir FROM Raporlar) || '|' || (SELECT ckanabilir FROM NumuneNo) || '|' ||
                    (SELECT ckanabilir FROM Musteri) || '|' || (SELECT ckanabilir FROM Yapi) || '|' || (SELECT ckanabilir FROM YapiUsers) || '|' ||
                    (SELECT ckanabilir FROM SilinenKayitlar)"));
                Assert.Equal(6L, o.Deger("SELECT COUNT(*) FROM YapilanIslemler WHERE ePostaGonder = 1"));
                Assert.Equal(-1L, o.Deger("SELECT IslemPeriyod FROM Bilgisayar"));
                Assert.Equal("Aktarım tamamlandı.", o.Liste().Last());
            }
        }

        [Fact]
        public void Manual_menu_item_starts_another_sync()
        {
            using (Ortam o = new Ortam())
            {
                ToolStripItem elle = o.Menu("&Tümünü Gor. Geldi İşaretle");
                List<Thread> degistirenler = new List<Thread>();
                elle.EnabledChanged += (s, e) => degistirenler.Add(Thread.CurrentThread);
                o.Form.Show();
                Assert.True(Ortam.Bekle(() => o.Liste().Contains("Aktarılacak kayıt bulunamadı.") && elle.Enabled));
                elle.PerformClick();
                Assert.True(Ortam.Bekle(() => o.Liste().Count(s => s == "Aktarılacak kayıt bulunamadı.") == 2 && elle.Enabled));
                Assert.Equal(2, o.Islemler().Count);
                // The item is disabled and enabled again on the window's thread, for both runs.
                Assert.Equal(4, degistirenler.Count(t => t == Thread.CurrentThread));
            }
        }

        [Fact]
        public void Alerts_are_listed_by_priority_at_most_100_with_progress_and_status()
        {
            using (Ortam o = new Ortam(false))
            {
                Priority[] oncelikler = { Priority.Low, Priority.Critical, Priority.None, Priority.High, Priority.Critical, Priority.Medium };
                for (int i = 0; i < oncelikler.Length; i++)
                {
                    o.Form.AddItemToList(new TrayItem { Id = i, Islem = oncelikler[i] + " " + i, ImageIndex = oncelikler[i] });
                }
                Assert.Equal(new[] { "Critical 1", "Critical 4", "High 3", "Medium 5", "Low 0", "None 2" }, o.Liste());
                for (int i = 0; i < 110; i++)
                {
                    o.Form.AddItemToList(new TrayItem { Islem = "x", ImageIndex = Priority.Low });
                }
                Assert.Equal(100, o.Liste().Count);
                Assert.DoesNotContain("None 2", o.Liste());

                o.Form.SetProgress(40);
                o.Form.SetStatusText("R5");
                Assert.Equal(40, Bul<ProgressBar>(o.Form).Value);
                Assert.Equal("Bekleyiniz. Dosya güncelleniyor: R5", Bul<Label>(o.Form).Text);
            }
        }

        [Fact]
        public void Show_hide_toggles_and_fades_and_quit_closes()
        {
            using (Ortam o = new Ortam())
            {
                o.Form.Show();
                Assert.True(Ortam.Bekle(() => o.Liste().Contains("Aktarılacak kayıt bulunamadı.") && o.Menu("&Tümünü Gor. Geldi İşaretle").Enabled));
                ToolStripItem gosterGizle = o.Form.ContextMenuStrip.Items[0];
                gosterGizle.PerformClick();
                Assert.True(Ortam.Bekle(() => !o.Form.Visible));
                Assert.NotEqual("Gay&ret", gosterGizle.Text);
                Assert.Equal(1d, o.Form.Opacity);
                gosterGizle.PerformClick();
                Assert.True(o.Form.Visible);
                Assert.Equal("Gay&ret", gosterGizle.Text);
                o.Menu("Tüm&ünü Temizle [x]").PerformClick();
                Assert.True(o.Form.IsDisposed);
            }
        }

        [Fact]
        public void Update_order_with_a_tray_running_logs_out_starts_the_updater_once_and_ends_the_program()
        {
            using (Ortam o = new Ortam(kullanicilar: "lab:lab123>yeni456", guncelleme: "2.0"))
            {
                o.Sql("INSERT INTO Musteri (MusteriNo) VALUES ('M1')");
                // The program as installed beside this database, set up for the stand-in and an updater that notes each start.
                string klasor = Path.GetDirectoryName(o.KayitDosyasi), program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../bin/Debug/net48");
                foreach (string dosya in Directory.GetFiles(program, "*.dll").Concat(new[] { "App.exe", "App.exe.config" }.Select(d => Path.Combine(program, d))))
                {
                    File.Copy(dosya, Path.Combine(klasor, Path.GetFileName(dosya)));
                }
                string guncelleyici = Path.Combine(klasor, "guncelle.sh"), ayar = Path.Combine(klasor, "App.exe.config");
                File.WriteAllText(guncelleyici, "#!/bin/sh\necho . >> " + guncelleyici + ".txt\n");
                Process.Start(new ProcessStartInfo("chmod", "+x " + guncelleyici) { UseShellExecute = false }).WaitForExit();
                File.WriteAllText(ayar, Regex.Replace(File.ReadAllText(ayar).Replace(":8733/", ":18733/"), "(\"GuncellemeProgrami\" value=\")[^\"]*", "${1}" + guncelleyici));
                using (Process tepsi = Process.Start(new ProcessStartInfo("trayer") { UseShellExecute = false }))
                {
                    Thread.Sleep(1000);
                    Process app = Process.Start(new ProcessStartInfo("mono", "App.exe") { WorkingDirectory = klasor, UseShellExecute = false });
                    bool bitti = app.WaitForExit(30000);
                    if (!bitti) app.Kill();
                    tepsi.Kill();
                    Assert.True(bitti);
                }
                Assert.Single(File.ReadAllLines(guncelleyici + ".txt"));
                Assert.Equal("yeni456", o.Deger("SELECT Deger FROM Ayarlar WHERE Anahtar = 'Sifre'"));
            }
        }

        [Fact]
        public void Lock_held_by_another_machine_stops_the_run_until_it_runs_out()
        {
            using (Ortam o = new Ortam())
            {
                o.Sql("INSERT INTO Bilgisayar VALUES ('BASKA', 15, datetime('now', 'localtime'))");
                o.Aktar();
                Assert.Empty(o.Islemler());
                Assert.Contains("Aktarım başka bir bilgisayarda sürüyor: BASKA", o.Liste());

                o.Sql("UPDATE Bilgisayar SET GuncellemeTarihi = datetime('now', 'localtime', '-20 seconds')");
                o.Aktar();
                Assert.Equal(new[] { "KullaniciSorguTarihiGetir" }, o.Islemler());
            }
        }

        [Fact]
        public void Refused_record_is_flagged_0_and_the_run_says_so()
        {
            using (Ortam o = new Ortam())
            {
                o.Sql("INSERT INTO Raporlar (RaporNo, AnaRaporNo) VALUES ('R1', 'R1'), ('R2', NULL)");
                o.Aktar();
                Assert.Equal("1", o.Deger("SELECT ckanabilir FROM Raporlar WHERE RaporNo = 'R1'"));
                Assert.Equal("0", o.Deger("SELECT ckanabilir FROM Raporlar WHERE RaporNo = 'R2'"));
                Assert.Equal(0L, o.Deger("SELECT ePostaGonder FROM YapilanIslemler WHERE RaporNo = 'R2'"));
                Assert.Contains("Aktarılamayan rapor: R2", o.Liste());
                Assert.Contains("Aktarım tamamlandı, bazı kayıtlar aktarılamadı.", o.Liste());
            }
        }

        [Fact]
        public void Server_down_leaves_flags_as_they_were_even_after_a_good_run()
        {
            using (Ortam o = new Ortam())
            {
                o.Sql("INSERT INTO Raporlar (RaporNo, AnaRaporNo) VALUES ('R1', 'R1')");
                o.Aktar();
                o.SunucuyuDurdur();
                o.Sql("INSERT INTO Raporlar (RaporNo, AnaRaporNo) VALUES ('R2', 'R2'); INSERT INTO Musteri (MusteriNo) VALUES ('M1')");
                o.Aktar();
                Assert.Equal(DBNull.Value, o.Deger("SELECT ckanabilir FROM Raporlar WHERE RaporNo = 'R2'"));
                Assert.Equal("0", o.Deger("SELECT ckanabilir FROM Musteri"));
                Assert.Equal(1L, o.Deger("SELECT COUNT(*) FROM YapilanIslemler"));
                Assert.Contains("Lab Erp Sunucusuna Veri Gönderilemiyor...", o.Liste());
            }
        }

        [Fact]
        public void Failed_sign_in_releases_the_lock_and_the_next_run_sends()
        {
            using (Ortam o = new Ortam(false))
            {
                o.Sql("INSERT INTO Raporlar (RaporNo, AnaRaporNo) VALUES ('R1', 'R1')");
                o.Aktar();
                Assert.Equal(-1L, o.Deger("SELECT IslemPeriyod FROM Bilgisayar"));
                o.SunucuyuBaslat("lab:baska");
                o.Aktar();
                Assert.Equal(-1L, o.Deger("SELECT IslemPeriyod FROM Bilgisayar"));
                o.SunucuyuDurdur();
                o.SunucuyuBaslat();
                o.Aktar();
                Assert.Equal("1", o.Deger("SELECT ckanabilir FROM Raporlar"));
            }
        }

        private static T Bul<T>(Control kap) where T : Control
        {
            return kap.Controls.OfType<T>().FirstOrDefault() ?? kap.Controls.Cast<Control>().Select(Bul<T>).FirstOrDefault(c => c != null);
        }
    }

    public class PropertyCopierTests
    {
        public class Kaynak
        {
            public string Sayi { get; set; }
            public int Yas { get; set; }
            public string Alt { get; set; }
            public List<int> Liste { get; set; }
            public string Bos { get; set; }
        }

        public class Hedef
        {
            public int Sayi { get; set; }
            public int? Yas { get; set; }
            public Hedef Alt { get; set; }
            public List<string> Liste { get; set; }
            public int Bos { get; set; } = 5;
            public int? Sira { get; set; }
            public string Ad { get { return "sabit"; } }
        }

        [Fact]
        public void Converts_by_name_skips_lists_and_nested_types_and_throws_on_bad_values()
        {
            Hedef hedef = new Hedef();
            PropertyCopier.CopyProperties(new Kaynak { Sayi = "12", Yas = 7, Alt = "x", Liste = new List<int> { 1 } }, hedef);
            Assert.Equal(12, hedef.Sayi);
            Assert.Equal(7, hedef.Yas);
            Assert.Null(hedef.Alt);
            Assert.Null(hedef.Liste);
            Assert.Equal(0, hedef.Bos);
            PropertyCopier.CopyProperties(new { Sira = 3L, Ad = "x" }, hedef);
            Assert.Equal(3, hedef.Sira);
            Assert.Equal("sabit", hedef.Ad);
            Assert.Throws<FormatException>(() => PropertyCopier.CopyProperties(new Kaynak { Sayi = "abc" }, new Hedef()));
        }
    }
}
