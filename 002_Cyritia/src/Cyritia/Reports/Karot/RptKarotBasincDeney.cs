/*
 * Builds a report for one report number. In report mode the constructor loads footnotes and result
 * rows into dsGrafik and validates them. It then splits the rows into ChartPageData entries, each
 * tagged with a page index and a chart control name. At print time, the chart handler looks up the
 * entry for the current page and control, and ChartBuilder draws it. The page break and chart3
 * handlers decide from CurrentRowIndex what prints. Admin authority switches to a layout mode with
 * no row loading, a fixed "Karot ID: " label and no RptTestCekiciDeney subreport.
 */
using System;
using System.Collections.Generic;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using DevExpress.XtraCharts;
using DevExpress.XtraPrinting.BarCode;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeney : BaseReport
    {
        /// <summary>
        /// Kept only so DataSourceDemanded can build the RptTestCekiciDeney subreport for the same
        /// report number.
        /// </summary>
        private readonly string _raporNo;
        /// <summary>
        /// One instance both loads series points in the constructor and draws them in
        /// chart1_PrintOnPage.
        /// </summary>
        private readonly ChartBuilder _chartHelper = new ChartBuilder();
        /// <summary>
        /// Chart entries, filled in the constructor and read at print time. Its count is what
        /// GrafikVar reports. Every early return in report mode leaves it empty.
        /// </summary>
        private readonly List<ChartPageData> _grafikList = new List<ChartPageData>();

        /// <summary>
        /// Two modes, as in RptKarotBasincDeneyEkli. The report mode loads footnotes and results,
        /// checks them and can stop early with only Hata set; it then builds the chart pages (two
        /// charts on the first page, four on each later one) and the averages per test. The admin
        /// mode fills footnotes by type and adds one empty chart page.
        /// </summary>
        public RptKarotBasincDeney(string raporNo)
        {
            _raporNo = raporNo;
            InitializeComponent();
            var dipNotAdapter = new vwRaporDipNotTableAdapter();

            if (!ReportSettings.HasAdminAuthority)
            {
                // The QR symbology is configured only in report mode. CreateQrCode fills the code
                // later, in qrCode_BeforePrint.
                qrCode.Symbology = new QRCodeGenerator();
                ((QRCodeGenerator)qrCode.Symbology).CompactionMode = QRCodeCompactionMode.Byte;
                ((QRCodeGenerator)qrCode.Symbology).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.Q;
                ((QRCodeGenerator)qrCode.Symbology).Version = QRCodeVersion.AutoVersion;
                dipNotAdapter.Fill(dsGrafik.vwRaporDipNot, raporNo, 3);
                // With no footnotes, only authorised users may continue.
                if (dsGrafik.vwRaporDipNot.Rows.Count == 0 && !ReportSettings.YetkiliKullanici)
                {
                    // Returning here leaves _grafikList empty, so GrafikVar is false and no chart
                    // is built.
                    Hata = string.Format(ResourceStrings.GetMessage(64428), raporNo, Environment.NewLine);
                    return;
                }
                // Set even when the footnote table is empty, as long as the user is authorised.
                DipNotVar = true;
                vwGrafikKarotTableAdapter.Fill(dsGrafik.vwGrafikKarot, raporNo);
                if (dsGrafik.vwGrafikKarot.Rows.Count == 0)
                {
                    Hata = ResourceStrings.GetMessage(61709);
                    return;
                }
                // This filter keeps only invalid rows; any single row aborts the report.
                dsGrafik.vwGrafikKarot.DefaultView.RowFilter = ResourceStrings.GetMessage(43265);
                // ToTable copies only the rows the filter lets through, so any row left means at
                // least one failing result.
                if (dsGrafik.vwGrafikKarot.DefaultView.ToTable().Rows.Count > 0)
                {
                    Hata = string.Format(ResourceStrings.GetMessage(43308), Environment.NewLine, ResourceStrings.GetMessage(64668));
                    return;
                }
                // Clearing the filter puts the default view back to all rows. The loop below reads
                // Rows directly, so it is not affected either way.
                dsGrafik.vwGrafikKarot.DefaultView.RowFilter = "";

                var grafik = new ChartPageData();
                // 0-based number of the chart being filled; it gives the page and the chart name.
                var chartNo = 0;
                var chartDescription = string.Empty;
                var detayList = new List<DataPoint>();
                for (var index = 0; index < dsGrafik.vwGrafikKarot.Rows.Count; index++)
                {
                    var filter = new RowIndexFilter();
                    var row = dsGrafik.vwGrafikKarot.Rows[index];
                    // Rows of the same test are expected to be consecutive. A test that reappears
                    // after another one is loaded again, because only the previous row's name is
                    // compared.
                    var deney = row[ResourceStrings.GetMessage(4274)].ToString();
                    // The series is reloaded only when the test differs from the previous row.
                    if (string.IsNullOrEmpty(grafik.Name) || grafik.Name != deney)
                    {
                        grafik.Name = deney;
                        // Loads every point of this test once. Each row below then takes only the
                        // points whose index matches its own sample number.
                        detayList = _chartHelper.LoadSeriesByCode(ConvertHelper.ToInt32(row[ResourceStrings.GetMessage(3911)]), deney, out chartDescription);
                        Hata = chartDescription;
                        // Either a description from the loader or an empty point list aborts the
                        // whole report. Clearing _grafikList makes GrafikVar false, even if
                        // earlier charts were complete.
                        if (!string.IsNullOrWhiteSpace(Hata) || detayList.Count == 0)
                        {
                            _grafikList.Clear();
                            return;
                        }
                    }
                    // The first page holds chart1 and chart2, every later page chart1 to chart4
                    // (the page breaks after rows 6, 18, 30 ...).
                    grafik.PageIndex = chartNo < 2 ? 0 : (chartNo - 2) / 4 + 1;
                    // Example: chartNo 6 gives PageIndex (6-2)/4+1 = 2 and ChartName "chart" +
                    // ((6-2)%4+1) = "chart1".
                    grafik.ChartName = "chart" + (chartNo < 2 ? chartNo + 1 : (chartNo - 2) % 4 + 1);
                    filter.index = ConvertHelper.ToInt32(row[ResourceStrings.GetMessage(3892)]);

                    // ToList is needed so the Id and Index set below land on the same objects that
                    // go into grafik.Points.
                    var detayListList = detayList.Where(filter.MatchesIndex).ToList();
                    foreach (DataPoint point in detayListList)
                    {
                        // Id is the 1-based row position. Index is the row's own sample number.
                        point.Id = index + 1;
                        point.Index = filter.index;
                    }

                    // Maps each row's 1-based position to its sample number, for the chart builder
                    // to use when drawing.
                    grafik.IndexMap.Add(index + 1, filter.index);
                    grafik.Points.AddRange(detayListList);

                    // Closes a chart every GrafikSayisi rows and after the last row.
                    if ((index + 1) % ReportSettings.KarotAyarlari.GrafikSayisi == 0 || index == dsGrafik.vwGrafikKarot.Rows.Count - 1)
                    {
                        _grafikList.Add(grafik);
                        // The new entry keeps the test name, so a next row of the same test skips
                        // reloading and reuses detayList.
                        grafik = new ChartPageData(grafik.Name);
                        chartNo++;
                    }
                }

                // Lifts read-only on the average column before the per-group averaging pass.
                dsGrafik.vwGrafikKarot.Columns[ResourceStrings.GetMessage(4320)].ReadOnly = false;
                var karotRows = dsGrafik.vwGrafikKarot.ToList();
                // Rows are grouped by the string form of Dosya, and AverageByGroup yields one
                // result per group. A fresh binder carries that result to the rows that
                // MatchesGroup accepts, and ApplyAverage writes it into them.
                foreach (var item in karotRows.GroupBy(t => t.Dosya.ToString()).Select(AverageByGroup))
                {
                    var binder = new GroupValueBinder();
                    binder.Average = item;
                    karotRows.Where(binder.MatchesGroup).ToList().ForEach(binder.ApplyAverage);
                }
            }
            else
            {
                int? dipNotTipi = ReportSettings.KarotAyarlari.DipNotTipi;
                // DipNotTipi must hold a value here. Otherwise .Value throws before any footnote
                // is filled.
                dipNotAdapter.FillByTip(dsGrafik.vwRaporDipNot, dipNotTipi.Value);
                DipNotVar = true;
                // A single empty entry keeps GrafikVar true, so the chart area is still laid out
                // with no data.
                _grafikList.Add(new ChartPageData());
            }
        }

        /// <summary>
        /// True once at least one chart entry exists, whether real data or the admin placeholder.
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

        #region Methods

        #region Event Methods

        private void pageBreak_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Suppressed by default, so only the rows matched below get a break.
                e.Cancel = true;
                {
                    // The break prints only at row 6 and then every twelfth row after it, such
                    // as 18 (18-6=12) and 30. Row 12 fails the CurrentRowIndex > 12 test, and (12-6)%12 is
                    // 6 anyway.
                    if (CurrentRowIndex == 6 || (CurrentRowIndex > 12 && ((CurrentRowIndex - 6)%12 == 0)))
                        e.Cancel = false;
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        /// <summary>
        /// Cancelling only on the first six rows keeps chart3 off the first page for non-admin
        /// users, matching the two-chart first page set up in the constructor.
        /// </summary>
        private void chart3_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // On rows 1 to 6 this chart prints only with admin authority. From row 7 on, the
                // print is never cancelled here.
                if (CurrentRowIndex <= 6)
                    e.Cancel = !ReportSettings.HasAdminAuthority;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void chart1_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            ChartPageData grafik = null;
            try
            {
                // The chart comes from sender, not from a field, so the lookup uses whatever chart
                // control raised the event.
                var chart = sender as XRChart;
                if (chart != null)
                {
                    // Matches the page being printed and the chart's name. SingleOrDefault throws if
                    // two entries name the same chart on one page.
                    var filter = new ChartPageFilter { chart = chart, PrintArgs = e };
                    // A null result means no entry was built for this page and control name.
                    grafik = _grafikList.SingleOrDefault(filter.MatchesChartPage);
                    if (grafik != null)
                    {
                        // The chart is passed by ref, so the builder may replace the instance that
                        // was handed in.
                        _chartHelper.BuildSwiftPlotChart(ref chart, grafik);
                    }
                    else
                    {
                        if (ReportSettings.HasAdminAuthority)
                        {
                            // Gives the empty admin chart one unnamed SwiftPlot series so it has a
                            // view to draw.
                            chart.Series.Add("", ViewType.SwiftPlot);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, grafik);
                throw;
            }
        }

        private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = null;
            XRTableCell cell = null;
            try
            {
                // Convert.ToString turns null or DBNull into an empty string, so the Replace below
                // does not fail on a missing value.
                text = Convert.ToString(GetCurrentColumnValue(ResourceStrings.GetMessage(3831)));
                cell = sender as XRTableCell;
                if (cell != null)
                    cell.Text = text.Replace(ResourceStrings.GetMessage(36370),
                        Environment.NewLine);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, text, cell);
                throw;
            }
        }

        private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            XRLabel lbl = null;
            try
            {
                lbl = sender as XRLabel;
                if (lbl != null)
                    lbl.Text = lbl.Text.Replace(ResourceStrings.GetMessage(36375), e.PageCount
                        .ToString(CultureInfo.CurrentCulture));
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, lbl);
                throw;
            }
        }

        private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = null;
            XRTableCell cell = null;
            try
            {
                // Same marker-to-line-break replacement as xrTableCell50, applied to a different
                // column.
                text = Convert.ToString(GetCurrentColumnValue(ResourceStrings.GetMessage(4255)));
                cell = sender as XRTableCell;
                if (cell != null)
                    cell.Text = text.Replace(ResourceStrings.GetMessage(36370),
                        Environment.NewLine);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, text, cell);
                throw;
            }
        }

        #endregion Event Methods

        #region DataEvents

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


        private void qrCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Base-class helper that fills the QR code set up in the constructor.
                CreateQrCode(qrCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void pbxLogo_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string fileName = null;
            try
            {
                // The logo path is the one the caller set.
                fileName = ReportSettings.LogoFileName;
                if (File.Exists(fileName))
                {
                    pbxLogo.ImageUrl = fileName;
                }
                else
                {
                    pbxLogo.Visible = false;
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, fileName);
                throw;
            }
        }

        public override void ApplyAfterLayoutLoaded()
        {
            try
            {
                if (ReportSettings.HasAdminAuthority)
                {
                    // Clearing the bindings first stops the bound value from overwriting the fixed
                    // label at print time.
                    xrTableCell11.DataBindings.Clear();
                    xrTableCell11.Text = "Karot ID: ";
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }


        private void RptKarotBasincDeney_DataSourceDemanded(object sender, EventArgs e)
        {
            RptTestCekiciDeney testCekici = null;
            try
            {
                // A new subreport instance is built on each data request and bound to the same
                // report number.
                testCekici = new RptTestCekiciDeney(_raporNo);
                subTestCekici.ReportSource = testCekici;
                // Admins never see the hammer subreport, and it is also hidden when it has no
                // rows.
                if (ReportSettings.HasAdminAuthority || subTestCekici.ReportSource.RowCount == 0)
                {
                    subTestCekici.Visible = false;
                    return;
                }
                // The subreport is rendered only when it is shown and has rows.
                subTestCekici.ReportSource.CreateDocument();
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, testCekici);
                throw;
            }
        }

        private void barCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Base-class helper that fills the barcode control before it prints.
                CreateBarCode(barCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                // components holds the designer-created parts and may be null when none were
                // created.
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

        #endregion DataEvents

        #endregion Methods
    }
}
