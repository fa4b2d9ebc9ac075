namespace App.Tests
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Diagnostics;
    using System.Threading;
    using System.Windows.Forms;
    using Entity;
    using Mono.Data.Sqlite;

    /// <summary>
    /// A fresh lab database made from db/lab.sql in a temporary folder, the LabServices stand-in on
    /// the port of the tests' App.config, and the tray form the sync writes to.
    /// </summary>
    internal sealed class Ortam : IDisposable
    {
        internal readonly string KayitDosyasi;
        internal readonly UpdateNotifierForm Form;
        private Process servis;

        internal Ortam(bool sunucu = true, string kullanicilar = "lab:lab123", string guncelleme = null)
        {
            string klasor = Path.Combine(Path.GetTempPath(), "lab-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(klasor);
            AppDomain.CurrentDomain.SetData("DataDirectory", klasor + "/");
            string sema = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../db/lab.sql"));
            foreach (string komut in string.Join("\n", sema.Split('\n').Where(s => !s.TrimStart().StartsWith("--"))).Split(';'))
            {
                if (komut.Trim().Length > 0) Veritabani.Calistir(komut);
            }
            KayitDosyasi = Path.Combine(klasor, "LabServices.kayit");
            GenelIslemler.kAdi = null;
            GenelIslemler.Sifre = null;
            Form = new UpdateNotifierForm();
            // With its handle made, the form takes the sync's lines on this thread, as in the program.
            IntPtr handle = Form.Handle;
            LabDataSync.MainForm = Form;
            if (sunucu) SunucuyuBaslat(kullanicilar, guncelleme);
        }

        /// <summary>
        /// One LabDataSync.RunSync on a worker thread, as the form's BackgroundWorker runs it.
        /// </summary>
        internal void Aktar()
        {
            Thread islem = new Thread(LabDataSync.RunSync);
            islem.Start();
            Bekle(() => !islem.IsAlive);
            for (int i = 0; i < 10; i++) Application.DoEvents();
        }

        internal void Sql(string sql)
        {
            Veritabani.Calistir(sql);
        }

        internal object Deger(string sql)
        {
            using (SqliteConnection baglanti = Veritabani.Baglan())
            {
                return new SqliteCommand(sql, baglanti).ExecuteScalar();
            }
        }

        /// <summary>
        /// The stand-in's record file: one array (time, user, operation, key, XML) per line.
        /// </summary>
        internal List<string[]> Alinanlar()
        {
            return File.Exists(KayitDosyasi) ? File.ReadAllLines(KayitDosyasi).Select(s => s.Split('\t')).ToList() : new List<string[]>();
        }

        internal List<string> Islemler()
        {
            return Alinanlar().Select(s => s[2]).ToList();
        }

        internal List<string> Liste()
        {
            return ((ListView)Form.Controls["ListView"]).Items.Cast<ListViewItem>().Select(i => i.Text).ToList();
        }

        internal ToolStripItem Menu(string metin)
        {
            return Form.ContextMenuStrip.Items.Cast<ToolStripItem>().Single(i => i.Text == metin);
        }

        internal static bool Bekle(Func<bool> kosul)
        {
            for (int i = 0; i < 1500 && !kosul(); i++)
            {
                Application.DoEvents();
                Thread.Sleep(20);
            }
            return kosul();
        }

        /// <summary>
        /// Starts the stand-in as a program of its own (stubs/LabServices) and waits until it listens.
        /// </summary>
        internal void SunucuyuBaslat(string kullanicilar = "lab:lab123", string guncelleme = null)
        {
            string exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/LabServices/bin/Debug/net48/LabServices.exe");
            servis = Process.Start(new ProcessStartInfo("mono", string.Format("\"{0}\" 18733 \"{1}\" \"{2}\" \"{3}\"", exe, KayitDosyasi, kullanicilar, guncelleme))
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            });
            servis.StandardOutput.ReadLine();
        }

        internal void SunucuyuDurdur()
        {
            servis.Kill();
            servis.WaitForExit();
            servis = null;
        }

        public void Dispose()
        {
            if (servis != null) SunucuyuDurdur();
            if (!Form.IsDisposed) Form.Dispose();
        }
    }
}
