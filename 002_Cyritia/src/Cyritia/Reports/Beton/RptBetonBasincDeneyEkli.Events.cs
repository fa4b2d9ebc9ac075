/*
 * Fills and adjusts a compressive-test style report built on DevExpress XtraReports. The
 * data-source handler loads the chart view and footnote tables through table adapters. It then
 * filters the chart view to the selected age, calls FckAyarla to show, hide or relabel the Fck
 * cells, and in BlokKur mode rewrites each row's OZELLIK value. Last, it binds the chart and
 * average subreports. Print-time handlers set cell text, the page count, the logo, the barcode and
 * the QR code. Every handler logs its exception together with its local state and rethrows it.
 */
using System;
using System.Data;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;
using Resources;

namespace Cyritia.Reports.Beton
{
    public partial class RptBetonBasincDeneyEkli : BaseReport
    {
        /// <summary>
        /// Sets the Fck columns from how many distinct OZELLIK values the 28-day rows hold. Any age
        /// other than "28" hides both header and value pairs, and so does exactly one distinct
        /// value. More than four rewrites the Fck1 header and shows the first row's year plus one;
        /// for example, a year value of 7 gives "8". Two to four distinct values leave the cells as
        /// the layout defines them.
        /// </summary>
        private void FckAyarla()
        {
            string filtre = null;
            DataTable grafikData = null;
            var count = 0;

            try
            {
                #region Standart Sayısı FCK 1 | 3

                if (_gun != "28")
                {
                    cellFck1Baslik.Visible = false;
                    cellFck1.Visible = false;
                    cellFck3Baslik.Visible = false;
                    cellFck3.Visible = false;

                    return;
                }

                // The view's current filter is saved, swapped for Gun = 28 just long enough to
                // copy those rows into a new table, then restored so the data-source handler's
                // filter stays in effect for binding.
                filtre = dsGrafik.vwGrafik.DefaultView.RowFilter;
                dsGrafik.vwGrafik.DefaultView.RowFilter = "Gun = 28";
                grafikData = dsGrafik.vwGrafik.DefaultView.ToTable();
                dsGrafik.vwGrafik.DefaultView.RowFilter = filtre;

                // Values are compared with Equals after boxing, so repeated values count once and
                // DBNull counts as one value. A row without the column is logged before the
                // exception propagates.
                count = grafikData.AsEnumerable().Select(s =>
                    {
                        try
                        {
                            return s[Strings.OZELLIK];
                        }
                        catch (Exception ex)
                        {
                            ErrorReporter.LogError(ex, s);
                            throw;
                        }
                    })
                    .Distinct()
                    .Count();

                if (count == 1)
                {
                    cellFck1Baslik.Visible = false;
                    cellFck1.Visible = false;
                    cellFck3Baslik.Visible = false;
                    cellFck3.Visible = false;
                }
                else if (count > 4)
                {
                    cellFck1Baslik.Text = string.Format(Strings.STANDART_SAYISI_FCK, Environment.NewLine);
                    cellFck1.DataBindings.Clear();

                    // count is above four here, so grafikData has rows and Rows[0] exists.
                    var yil = ConvertHelper.ToInt(grafikData.Rows[0][Strings.NUMUNE_YIL]) + 1;
                    cellFck1.Text = yil.ToString(CultureInfo.InvariantCulture);
                }
                #endregion
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, filtre, grafikData, count);
                throw;
            }
        }

        /// <summary>
        /// True when _grafikList holds at least one entry.
        /// </summary>
        public override bool GrafikVar
        {
            get
            {
                try
                {
                    return _grafikList.Count > 0;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }
        }

        public override void ApplyAfterLayoutLoaded()
        {
            DsGrafik.vwGrafikRow rGrafik = null;

            try
            {
                // Cleared first so the footnote appears only when the current data calls for it.
                xrTableCell81.Text = "";

                if (dsGrafik.vwGrafik.Rows.Count > 0)
                {
                    rGrafik = dsGrafik.vwGrafik.Rows[0] as DsGrafik.vwGrafikRow;
                    if (rGrafik != null)
                    {
                        // Only the first row's NumuneAdet is checked. Below 30 adds the maturity
                        // footnote; otherwise the cell stays blank from the clear above.
                        if (rGrafik.NumuneAdet < 30)
                        {
                            xrTableCell81.Text = "303-1-12 : Numune Kırılış Olgunluk Araçları";
                        }
                    }
                }

                // Açıklama oluştur
                if (ReportSettings.Aciklama)
                {
                    // Clearing the bindings keeps the bound field from replacing this fixed legend
                    // text at print time.
                    xrTableCell11.DataBindings.Clear();
                    xrTableCell11.Text = "Açıklamalar\nz: Ortalama Hata Oranı\nts: Ortalama Standart Sapma\nn: Sonuç Sayısı";
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, rGrafik);
                throw;
            }
        }

        private void pageBreak_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Cancelling the print of this control suppresses it, so this page break never
                // takes effect.
                e.Cancel = true;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string date = null;
            XRTableCell tc = null;

            try
            {
                // Pipe characters in the OncekiYil2 column become line breaks within the cell.
                date = ConvertHelper.ToStr(GetCurrentColumnValue("OncekiYil2"));
                tc = sender as XRTableCell;

                if (tc != null)
                {
                    tc.Text = date.Replace("|", Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, date, tc);
                throw;
            }
        }

        private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            XRLabel cl = null;

            try
            {
                cl = sender as XRLabel;
                if (cl != null)
                {
                    // Each "#" becomes the total page count; for example, "1/#" in a 5-page
                    // document prints as "1/5".
                    cl.Text = cl.Text.Replace("#", e.PageCount.ToString(CultureInfo.InvariantCulture));
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, cl);
                throw;
            }
        }

        private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string date = null;
            XRTableCell tc = null;

            try
            {
                // Same as the OncekiYil2 cell, but reads the OncekiYil1 column.
                date = ConvertHelper.ToStr(GetCurrentColumnValue("OncekiYil1"));
                tc = sender as XRTableCell;
                if (tc != null)
                {
                    tc.Text = date.Replace("|", Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, date, tc);
                throw;
            }
        }

        public override void ResetIndexes()
        {
            try
            {
                // Forwards to the average subreport that the data-source handler creates, so it
                // relies on that handler having run.
                _rptSubOrtalama.ResetIndexes();
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }

        private void qrCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Builds the QR image into the control through the base report.
                CreateQrCode(qrCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void RptBetonBasincDeney_DataSourceDemanded(object sender, EventArgs e)
        {
            ChartDataHolder grafik = null;
            DataRow drGrafik = null;
            DataTable std1 = null;
            int stdCount = 0;
            string stdtxt = null;
            DataRow dr = null;
            var c28 = 0;

            try
            {
                // When Aciklama is off, the data is loaded for _raporNo and the selected age. When
                // it is on, the data comes from a resource-provided key and the configured Fck id,
                // and a single chart is used.
                if (!ReportSettings.Aciklama)
                {
                    // Grafik hazırla
                    _raporDipNotTableAdapter.Fill(dsGrafik.vwRaporDipNot, _raporNo, 1);
                    vwGrafikTableAdapter.Fill(dsGrafik.vwGrafik, _raporNo);
                    // The view keeps only rows of the selected age. FckAyarla must run after this
                    // line because it saves and restores this filter.
                    dsGrafik.vwGrafik.DefaultView.RowFilter = string.Format("Gun = {0}", _gun);

                    // Standart sayılarını hesapla;
                    FckAyarla();

                    // BLOK KUR
                    if (ReportSettings.Parametre.GrafikTipi == "BlokKur" && dsGrafik.vwGrafik.Rows.Count > 0)
                    {
                        // The chart table name comes from the first row's NUMUNE_ASIL; for
                        // example, a value of X gives "Grafik_X". GetTable then loads that table.
                        grafik = new ChartDataHolder();

                        drGrafik = dsGrafik.vwGrafik.Rows[0];
                        grafik.TableAdi = string.Format("Grafik_{0}", drGrafik[Strings.NUMUNE_ASIL]);
                        std1 = grafik.GetTable();

                        // Grafik fck standart sayısı yok ise grafik çizdirme
                        if (std1 == null || grafik.IsEmpty)
                        {
                            // Throwing here reaches the outer catch, so the error is logged and
                            // data sourcing for the report stops.
                            throw new Exception(string.Format("Seçilen Fck için {0} tablosunda tüm grafikler sıfır değer döndürüyor.", grafik.Baslik));
                        }

                        stdCount = std1.Rows.Count;
                        if (stdCount > 0)
                        {
                            // The label joins the standard table's first NUMUNE_ASIL with the
                            // first chart row's OZELLIK.
                            stdtxt = string.Format("{0} {1}", std1.Rows[0][Strings.NUMUNE_ASIL], drGrafik[Strings.OZELLIK]);

                            // The loop iterates Rows rather than the filtered view, so rows of
                            // other ages get the label too.
                            foreach (DataRow row in dsGrafik.vwGrafik.Rows)
                            {
                                dr = row;
                                dr[Strings.OZELLIK] = stdtxt;
                            }

                            // The header cell text is set only when the standard table has rows.
                            xrTableCell36.Text = Strings.TS_EN_12390_3_DEN;
                        }
                    }

                    // One chart per GrafikGossAdet rows of this age, rounded up, as the chart pages
                    // were built; for example 10 rows at 4 give 3 charts.
                    c28 = ConvertHelper.ToInt32(Math.Ceiling(RowCount / ConvertHelper.ToDecimal(ReportSettings.GrafikGossAdet)));
                    // The chart subreport receives the chart list, the program setting, the chart
                    // count from above and the shared chart helper.
                    subCharts.ReportSource = new Karot.RptSubCharts(_grafikList, _dosyaProgram, c28, _chartHelper);
                }
                else
                {
                    vwGrafikTableAdapter.Fill(dsGrafik.vwGrafik, ResourceStrings.GetMessage(36915));
                    // Nullable.Value throws when BetonGrafikFckId has no value, and that exception
                    // is logged through the catch below.
                    _raporDipNotTableAdapter.Fill(dsGrafik.vwRaporDipNot, ReportSettings.Parametre.BetonGrafikFckId.Value);
                    subCharts.ReportSource = new Karot.RptSubCharts(_grafikList, _dosyaProgram, 1, _chartHelper);
                }

                // Ortalama
                _rptSubOrtalama = new RptSubOrtalama();
                // A new average subreport is built on each data request, and the age and report
                // number are passed to it after it is attached.
                subOrtalama.ReportSource = _rptSubOrtalama;
                _rptSubOrtalama.Gun = _gun;
                _rptSubOrtalama.RaporNo = _raporNo;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, grafik, drGrafik, std1, stdCount, stdtxt, dr, c28);
                throw;
            }
        }

        private void pbxLogo_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string url = null;

            try
            {
                // The logo is looked for next to the executable. When the file is missing, the
                // picture box is hidden instead of left empty.
                url = Path.Combine(System.Windows.Forms.Application.StartupPath, "Logo.png");
                if (File.Exists(url))
                {
                    pbxLogo.ImageUrl = url;
                    return;
                }

                pbxLogo.Visible = false;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, url);
                throw;
            }
        }

        private void xrTableCell47_TextChanged(object sender, EventArgs e)
        {
            XRTableCell tc = null;

            try
            {
                tc = sender as XRTableCell;
                if (tc != null)
                {
                    // Text that converts to zero is blanked, so zero values print as empty cells.
                    if (ConvertHelper.ToDecimal(tc.Text) == 0m)
                        tc.Text = string.Empty;
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, tc);
                throw;
            }
        }

        private void barCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Builds the barcode image into the control through the base report.
                CreateBarCode(barCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        protected override void Dispose(bool disposing)
        {
            try
            {
                // The designer components are disposed only on explicit disposal. The base class
                // is disposed in both cases.
                if (disposing && (components != null))
                {
                    components.Dispose();
                }

                base.Dispose(disposing);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, disposing);
                throw;
            }
        }
    }
}
