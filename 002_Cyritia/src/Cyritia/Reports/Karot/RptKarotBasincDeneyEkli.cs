/*
 * Builds a core compression test report in one of two modes, chosen by a settings flag. In the old
 * mode it loads footnotes and chart rows for a report number, rejects faulty data, splits the rows
 * into chart pages and writes group averages back into the rows. In the new mode it fills
 * footnotes by a configured type and adds one empty chart page. Both modes hand the page list and
 * the shared ChartBuilder to an RptSubCharts sub-report, then attach an RptTestCekiciDeney
 * sub-report whose rows and footnote flag can still mark the report invalid. Print-time handlers
 * rewrite cell text, load the logo and draw the QR code.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using DevExpress.XtraPrinting.BarCode;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeneyEkli : BaseReport
    {
        /// <summary>
        /// The constructor loads chart series through this instance and passes it to RptSubCharts,
        /// so the sub-report receives the same builder object.
        /// </summary>
        private readonly ChartBuilder _chartHelper = new ChartBuilder();
        /// <summary>
        /// Chart pages collected by the constructor. GrafikVar reads this list, and it is passed to
        /// the RptSubCharts sub-report.
        /// </summary>
        private readonly List<ChartPageData> _grafikList = new List<ChartPageData>();

        /// <summary>
        /// Two modes. The old chart mode loads footnotes and results and checks them, and can stop
        /// early with only Hata set. The new mode fills footnotes by type and adds one empty chart
        /// page.
        /// </summary>
        public RptKarotBasincDeneyEkli(string raporNo)
        {
            _raporNo = raporNo;
            InitializeComponent();
            var dipNotAdapter = new vwRaporDipNotTableAdapter();

            if (!ReportSettings.KarotGrafigiYeni)
            {
                // The QR symbology is set up only in the old mode. It uses byte compaction and
                // error correction level Q, and AutoVersion lets the generator pick the symbol
                // version from the data length.
                qrCode.Symbology = new QRCodeGenerator();
                ((QRCodeGenerator)qrCode.Symbology).CompactionMode = QRCodeCompactionMode.Byte;
                ((QRCodeGenerator) qrCode.Symbology).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.Q;
                ((QRCodeGenerator)qrCode.Symbology).Version = QRCodeVersion.AutoVersion;
                // The emptiness check below reads the footnote table that this call fills.
                dipNotAdapter.Fill(dsGrafik.vwRaporDipNot, raporNo, 3);
                // With no footnotes, only authorised users may continue. This return happens
                // before DipNotVar is set, and it also skips the hammer sub-report below.
                if (dsGrafik.vwRaporDipNot.Rows.Count == 0 && !ReportSettings.YetkiliKullanici)
                {
                    Hata = string.Format(ResourceStrings.GetMessage(64428), raporNo, Environment.NewLine);
                    return;
                }
                // DipNotVar is already true here, so an empty result set returns valid but with
                // Hata filled.
                DipNotVar = true;
                vwGrafikKarotTableAdapter.Fill(dsGrafik.vwGrafikKarot, raporNo);
                if (dsGrafik.vwGrafikKarot.Rows.Count == 0)
                {
                    Hata = ResourceStrings.GetMessage(61709);
                    return;
                }
                // The resource-string filter selects faulty rows. ToTable copies the matches, so
                // even one match stops the report.
                dsGrafik.vwGrafikKarot.DefaultView.RowFilter = ResourceStrings.GetMessage(43265);
                var hataliKayitlar = dsGrafik.vwGrafikKarot.DefaultView.ToTable();
                if (hataliKayitlar.Rows.Count > 0)
                {
                    Hata = string.Format(ResourceStrings.GetMessage(43308), Environment.NewLine, ResourceStrings.GetMessage(64668));
                    return;
                }
                // Clearing the filter restores the full view. The loop below reads Rows directly,
                // and a view filter does not affect Rows.
                dsGrafik.vwGrafikKarot.DefaultView.RowFilter = "";
                //Karot Deneylerin sayıları ile ilgili işlem yapıyor
                var grafik = new ChartPageData();
                // sonraki is the 1-based page number used in chart names. numuneSayisi keeps the
                // value from the last row read, and that value is later passed to RptSubCharts.
                var sonraki = 1;
                var orjPos = 0;
                var numuneSayisi = 0;
                var chartDescription = string.Empty;
                var detayList = new List<DataPoint>();
                for (var index = 0; index < dsGrafik.vwGrafikKarot.Rows.Count; index++)
                {
                    var matcher = new RptKarotBasincDeney.RowIndexFilter();
                    var row = dsGrafik.vwGrafikKarot.Rows[index];
                    var deney = row[ResourceStrings.GetMessage(4274)].ToString();
                    numuneSayisi = ConvertHelper.ToInt32(row[ResourceStrings.GetMessage(3911)]);
                    if (string.IsNullOrEmpty(grafik.Name) || grafik.Name != deney)
                    {
                        grafik.Name = deney;
                        detayList = _chartHelper.LoadSeriesByCode(numuneSayisi, deney, out chartDescription);
                        // Any description text returned by the builder counts as an error.
                        // Clearing the list makes GrafikVar false.
                        Hata = chartDescription;
                        if (!string.IsNullOrWhiteSpace(Hata) || detayList.Count == 0)
                        {
                            _grafikList.Clear();
                            return;
                        }
                    }
                    // Set on every row. All rows of a page produce the same chart name (the prefix
                    // RptSubCharts names its charts with, plus the page number).
                    grafik.ChartName = ResourceStrings.GetMessage(43480) + sonraki;
                    matcher.index = ConvertHelper.ToInt32(row[ResourceStrings.GetMessage(3892)]);

                    // Only the points whose index matches this row's index value go onto the page.
                    var detayListList = detayList.Where(matcher.MatchesIndex).ToList();
                    foreach (DataPoint point in detayListList)
                    {
                        // Id is the 1-based row position. Index is the row's own index value.
                        point.Id = index + 1;
                        point.Index = matcher.index;
                    }

                    grafik.IndexMap.Add(index + 1, matcher.index);
                    grafik.Points.AddRange(detayListList);
                    grafik.PageIndex = orjPos;

                    // A page closes after every GrafikSayisi rows. For example, with 7 rows and
                    // GrafikSayisi 3, the rows at indexes 2 and 5 close pages 1 and 2, and sonraki
                    // moves from 1 to 3.
                    if ((index + 1) % ReportSettings.KarotAyarlari.GrafikSayisi == 0)
                    {
                        _grafikList.Add(grafik);
                        grafik = new ChartPageData(grafik.Name);
                        sonraki++;
                    }

                    // This check adds a final page that holds fewer than GrafikSayisi rows. In the
                    // 7-row example, the page holding only index 6 is added here.
                    if (index == dsGrafik.vwGrafikKarot.Rows.Count - 1) //ilerleyince index artacağı için -1 yaptık.
                    {
                        // With 6 rows and 3 per page, the last row already closed a page and left
                        // a fresh empty one. Its IndexMap is empty, so no blank page is appended.
                        if (!_grafikList.Contains(grafik) && grafik.IndexMap.Count > 0)
                        {
                            _grafikList.Add(grafik);
                        }
                    }
                }

                // The column is made writable so ApplyAverage can write group values into the
                // typed rows.
                dsGrafik.vwGrafikKarot.Columns[ResourceStrings.GetMessage(4320)].ReadOnly = false;

                var karotRows = dsGrafik.vwGrafikKarot.Rows.Cast<DsGrafik.vwGrafikKarotRow>().ToList();
                // Trimming stops trailing spaces from splitting one test into two groups. A
                // typed-row read of a null Dosya throws; it is logged with the row and rethrown.
                var deneyGroup = karotRows.GroupBy(row =>
                {
                    try
                    {
                        return row.Dosya.Trim();
                    }
                    catch (Exception ex)
                    {
                        ErrorReporter.LogError(ex, row);
                        throw;
                    }
                });
                // A selector already assigned is kept; only a missing one defaults to
                // RptKarotBasincDeney.AverageByGroup.
                if (GroupSelector == null)
                {
                    GroupSelector = RptKarotBasincDeney.AverageByGroup;
                }
                foreach (var item in deneyGroup.Select(GroupSelector))
                {
                    var applier = new RptKarotBasincDeney.GroupValueBinder();
                    applier.Average = item;
                    // Each item the selector yields is written into every row that MatchesGroup
                    // accepts for it.
                    karotRows.Where(applier.MatchesGroup).ToList().ForEach(applier.ApplyAverage);
                }

                // The page count is RowCount divided by GrafikSayisi, rounded up. For example, 7
                // rows at 3 per page gives 2.33, which becomes 3.
                var chartCount = ConvertHelper.ToInt32(Math.Ceiling(RowCount / ConvertHelper.ToDecimal(ReportSettings.KarotAyarlari.GrafikSayisi)));

                subCharts.ReportSource = new RptSubCharts(_grafikList, numuneSayisi, chartCount, _chartHelper);
            }
            else
            {
                // The new mode passes a sample count of 0 and a single chart page to the
                // sub-report.
                subCharts.ReportSource = new RptSubCharts(_grafikList, 0, 1, _chartHelper);

                int? dipNotTipi = ReportSettings.KarotAyarlari.DipNotTipi;
                // DipNotTipi must have a value here. Reading Value on a null int? throws
                // InvalidOperationException.
                dipNotAdapter.FillByTip(dsGrafik.vwRaporDipNot, dipNotTipi.Value);
                DipNotVar = true;
                _grafikList.Add(new ChartPageData());
            }

            // The sub-report is built for the same report number. Its own DipNotVar feeds the
            // validity check below.
            var testCekici = new RptTestCekiciDeney(raporNo);
            subTestCekici.ReportSource = testCekici;
            // Reached only when neither early return fired. Rows with no usable data make the
            // report invalid for unauthorised users, even after DipNotVar was set true above.
            if (subTestCekici.ReportSource.RowCount > 0 && !testCekici.DipNotVar && !ReportSettings.YetkiliKullanici)
            {
                Hata = string.Format(ResourceStrings.GetMessage(64753), raporNo, Environment.NewLine);
                DipNotVar = false;
            }
            else if (subTestCekici.ReportSource.RowCount == 0)
            {
                // An empty sub-report is hidden in the old mode and left visible in the new mode.
                subTestCekici.Visible = ReportSettings.KarotGrafigiYeni;
            }
            else
            {
                // The sub-report document is built right away only when it has rows and passed the
                // check above.
                subTestCekici.ReportSource.CreateDocument();
            }
        }

        /// <summary>
        /// This is true once any page has been collected. The new mode always adds one page. The
        /// old-mode early returns happen before any page is added, and a builder error clears the
        /// list.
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

        private void pageBreak_BeforePrint(object sender, System.Drawing.Printing.PrintEventArgs e)
        {
            try
            {
            }
            catch (Exception ex)
            {
                ErrorReporter.LogEvent(ex, this, sender, e);
                throw;
            }
        }

        private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = null;
            XRTableCell cell = null;
            try
            {
                text = ConvertHelper.ToStringValue(GetCurrentColumnValue(ResourceStrings.GetMessage(3831)));
                cell = sender as XRTableCell;
                if (cell != null)
                {
                    // The separator in the stored value becomes a line break.
                    cell.Text = text.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogEvent(ex, this, sender, e, text, cell);
                throw;
            }
        }

        private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            XRLabel cell = null;
            try
            {
                cell = sender as XRLabel;

                if (cell != null)
                {
                    var str = cell.Text;
                    var find = ResourceStrings.GetMessage(36375);
                    // PageCount is the total number of pages in the document. Formatting it with
                    // the invariant culture keeps the digits the same whatever the regional
                    // settings.
                    var count = e.PageCount;
                    // The placeholder in the label's text takes the page count.
                    cell.Text = str.Replace(find, count.ToString(CultureInfo.InvariantCulture));
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogEvent(ex, this, sender, e, cell);
                throw;
            }
        }

        private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = null;
            XRTableCell xrcell = null;
            try
            {
                // This works like the handler above but reads a different column of the current
                // row.
                text = ConvertHelper.ToStringValue(GetCurrentColumnValue(ResourceStrings.GetMessage(4255)));
                xrcell = sender as XRTableCell;
                if (xrcell != null)
                {
                    xrcell.Text = text.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogEvent(ex, this, sender, e, text, xrcell);
                throw;
            }
        }

        public override void ResetIndexes()
        {
            try
            {
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }

        private void qrCode_BeforePrint(object sender, System.Drawing.Printing.PrintEventArgs e)
        {
            try
            {
                // The QR image is regenerated by the base report's CreateQrCode each time the
                // control prints.
                CreateQrCode(qrCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogEvent(ex, this, sender, e);
                throw;
            }
        }

        private void pbxLogo_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string firmaTP = null;
            try
            {
                // The logo path is built from the process's current working directory. The file
                // check runs on every page print, and a missing file hides the picture box instead
                // of leaving an empty image.
                firmaTP = string.Format(ResourceStrings.GetMessage(36922), Environment.CurrentDirectory);
                if (File.Exists(firmaTP))
                {
                    pbxLogo.ImageUrl = firmaTP;
                }
                else
                {
                    pbxLogo.Visible = false;
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogEvent(ex, this, sender, e, firmaTP);
                throw;
            }
        }

        public override void ApplyAfterLayoutLoaded()
        {
            try
            {
                if (ReportSettings.KarotGrafigiYeni)
                {
                    // The bindings are cleared first, because a remaining data binding would
                    // replace the fixed text once data is bound.
                    xrTableCell11.DataBindings.Clear();
                    xrTableCell11.Text = ResourceStrings.GetMessage(36329);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }
    }
}
