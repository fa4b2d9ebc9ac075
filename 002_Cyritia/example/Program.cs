using System;
using System.Linq;
using Cyritia.Reports;
using Cyritia.Reports.Beton;
using DevExpress.XtraPrinting;

namespace CyritiaExample
{
    /// <summary>
    /// Usage: CyritiaExample.exe LAB_DB REPORT_NO [AGE_DAYS] [ekli]
    /// Builds RptBetonBasincDeney (or, with "ekli", RptBetonBasincDeneyEkli) for the report number and age of the lab
    /// database, creates its document and prints, page by page, every control with what it shows.
    /// </summary>
    internal static class Program
    {
        private static int Main(string[] args)
        {
            if (args.Length < 2)
            {
                Console.Error.WriteLine("Usage: CyritiaExample.exe LAB_DB REPORT_NO [AGE_DAYS] [ekli]");
                return 2;
            }

            Console.OutputEncoding = new System.Text.UTF8Encoding(false);
            Cyritia.Properties.Settings.Default.LabConnectionString = "Data Source=" + args[0];
            string gun = args.Length > 2 ? args[2] : "28";
            BaseReport report;
            try
            {
                report = args.Length > 3 && args[3] == "ekli"
                    ? (BaseReport)new RptBetonBasincDeneyEkli(args[1], gun)
                    : new RptBetonBasincDeney(args[1], gun);
                Console.WriteLine("Hata: " + report.Hata);
                Console.WriteLine("GrafikVar: " + report.GrafikVar);
                report.CreateDocument();
            }
            catch (Exception ex)
            {
                // The report stops where it needs a value the library hides (see the README).
                Console.WriteLine("The report stopped: " + ex.GetType().Name + ": " + ex.Message);
                return 1;
            }
            foreach (Page page in report.PrintingSystem.Pages)
            {
                Console.WriteLine("--- page " + (page.Index + 1));
                foreach (PrintedControl control in page.Controls.Where(c => !(c.Control is DevExpress.XtraReports.UI.Band)))
                {
                    Console.WriteLine("{0}{1}: {2}{3}", control.Name, control.Visible ? "" : " (hidden)", control.Text,
                        control.Series != null ? string.Format(" [{0} series, {1} points]", control.Series.Count, control.Series.Sum(s => s.Points.Count)) : "");
                }
            }
            return 0;
        }
    }
}
