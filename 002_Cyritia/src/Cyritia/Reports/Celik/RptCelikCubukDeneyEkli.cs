/*
 * Builds a steel bar test report whose constructor loads footnotes and test rows, checks them and
 * splits the rows into chart pages of ChartBasinaDusenSatirSayisi rows each, collected in
 * _grafikList. When RaporDipNotuAlme is set, it instead loads footnotes by the list setting and
 * adds one empty chart page. DataSourceDemanded refills the rows, attaches the sample detail
 * subreport and hands _grafikList with a page count to RptSubCharts. Print events then rewrite
 * cell and label text and draw the QR code. They also switch the row separator from dotted to
 * solid on the last row, and ResetIndexes restores that state before another run.
 */
using System;
using System.Collections.Generic;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Globalization;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraCharts;
using DevExpress.XtraPrinting.BarCode;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;
using Cyritia.Reports.Subs;

namespace Cyritia.Reports.Celik
{
    /// <summary>
    /// Çelik Rapor
    /// </summary>
    public partial class RptCelikCubukDeneyEkli : BaseReport
    {
        #region Değişken

        /// <summary>
        /// Handed to RptSubCharts in both DataSourceDemanded branches together with the page list.
        /// </summary>
        private readonly ChartBuilder _chartHelper = new ChartBuilder();
        /// <summary>
        /// Chart pages built in the constructor; a point-loading failure clears it, and its count
        /// is what GrafikVar reports.
        /// </summary>
        private readonly List<ChartPageData> _grafikList = new List<ChartPageData>();

        #endregion Değişken

        /// <summary>
        /// Ana Rapor
        /// </summary>
        public RptCelikCubukDeneyEkli(string raporNo)
        {
            // Stored before any early return, so DataSourceDemanded can refill the rows and the
            // subreport by this number.
            _raporNo = raporNo;
            InitializeComponent();

            var dipNotTA = new vwRaporDipNotTableAdapter();
            if (!ReportSettings.RaporDipNotuAlme)
            {
                // The QR symbology is set up only on this branch; automatic version lets the
                // generator choose the symbol size for the content.
                qrCode.Symbology = new QRCodeGenerator();
                ((QRCodeGenerator)qrCode.Symbology).CompactionMode = QRCodeCompactionMode.Byte;
                ((QRCodeGenerator)qrCode.Symbology).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.Q;
                ((QRCodeGenerator)qrCode.Symbology).Version = QRCodeVersion.AutoVersion;

                dipNotTA.Fill(dsGrafik.vwRaporDipNot, raporNo, 2);
                // With no footnote, the report stops unless the QR footnote setting is on.
                // DipNotVar then stays unset.
                if (dsGrafik.vwRaporDipNot.Count == 0 && !ReportSettings.QrDipNotGoster)
                {
                    Hata = ResourceStrings.GetMessage(59631) + raporNo + Environment.NewLine;
                    return;
                }

                DipNotVar = true;

                // Each early return below leaves _grafikList empty, so GrafikVar reports no chart
                // while Hata carries the reason.
                vwGrafikCelikTableAdapter.FillByGroupFooter(dsGrafik.vwGrafikCelik, raporNo);
                if (dsGrafik.vwGrafikCelik.Count == 0)
                {
                    Hata = ResourceStrings.GetMessage(59787);
                    return;
                }

                // Any row matching this resource-held filter stops the report; ToTable copies the
                // matches, so counting them does not touch the table rows.
                dsGrafik.vwGrafikCelik.DefaultView.RowFilter = ResourceStrings.GetMessage(43265);
                var hataliSatirlar = dsGrafik.vwGrafikCelik.DefaultView.ToTable();
                if (hataliSatirlar.Rows.Count > 0)
                {
                    Hata = ResourceStrings.GetMessage(43308) + Environment.NewLine + ResourceStrings.GetMessage(59894);
                    return;
                }
                // Clearing the filter restores the full default view for anything bound to it.
                dsGrafik.vwGrafikCelik.DefaultView.RowFilter = "";

                var satirSayisi = dsGrafik.vwGrafikCelik.Count;
                // From 10 to 29 rows the group footer starts on a new page; below 10 or from 30
                // rows it follows the rows directly.
                if (satirSayisi >= 10 && satirSayisi < 30)
                {
                    GroupFooter2.PageBreak = PageBreak.BeforeBand;
                }

                // grafikObj is the page being filled and sayac its 1-based number in chart names;
                // gruplu lives across iterations so group-15 rows can reuse points built for an
                // earlier row.
                var grafikObj = new ChartPageData();
                var sayac = 1;
                var gruplu = new List<DataPoint>();

                for (var satirIndex = 0; satirIndex < dsGrafik.vwGrafikCelik.Count; satirIndex++)
                {
                    var row = dsGrafik.vwGrafikCelik[satirIndex];
                    var rowGrupID = row.DosyaProgram.ToInt();

                    if (rowGrupID != 15)
                    {
                        gruplu = ChartBuilder.BuildPoints(rowGrupID, row.Dosya, satirIndex, row.Kopuz,
                            row.AnmaCap, row.Akma,
                            row.Cekme, row.UzamaMiktari, out var message);

                        Hata = message;
                        // A message from the loader, or getting no points, empties the list so
                        // GrafikVar turns false.
                        if (!string.IsNullOrEmpty(Hata) || gruplu.Count == 0)
                        {
                            _grafikList.Clear();
                            return;
                        }
                        grafikObj.Name = row.Dosya;
                        foreach (DataPoint nokta in gruplu)
                        {
                            // Both tags get the 1-based row position, e.g. 3 for satirIndex 2,
                            // matching the IndexMap entry added below.
                            nokta.Id = satirIndex + 1;
                            nokta.Index = satirIndex + 1;
                        }
                        grafikObj.Points.AddRange(gruplu);
                        grafikObj.ChartName = ResourceStrings.GetMessage(43480) + sayac;
                        // Here a row number maps to itself; the group-15 branch maps it to
                        // DosyaSira instead.
                        grafikObj.IndexMap.Add(satirIndex + 1, satirIndex + 1);
                    }
                    else
                    {
                        // Group-15 rows build points only when the page has no file yet or the same
                        // one. Otherwise they reuse the points built for an earlier row.
                        var dosya = row.Dosya;
                        if (string.IsNullOrEmpty(grafikObj.Name) || string.Equals(grafikObj.Name, dosya))
                        {
                            grafikObj.Name = dosya;

                            gruplu = ChartBuilder.BuildPoints(rowGrupID, row.Dosya, satirIndex, row.Kopuz,
                                row.AnmaCap,
                                row.Akma, row.Cekme, row.UzamaMiktari, out var message);

                            Hata = message;
                            if (!string.IsNullOrEmpty(Hata) || gruplu.Count == 0)
                            {
                                _grafikList.Clear();
                                return;
                            }
                        }

                        // Only points with this row's AnmaCap are kept, as copies, so that points an
                        // earlier row reused keep that row's tags. Their order comes from DosyaSira, not
                        // from the row position as in the other branch.
                        var filtreli = gruplu.Where(x => x.Id == row.AnmaCap).Select(x => new DataPoint { Id = x.Id, Yuk = x.Yuk, Zaman = x.Zaman, DosyaPath = x.DosyaPath, Index = x.Index, RowIndex = x.RowIndex, OrgZaman = x.OrgZaman, Baseline = x.Baseline }).ToList();
                        foreach (DataPoint nokta in filtreli)
                        {
                            nokta.Id = satirIndex + 1;
                            nokta.Index = row.DosyaSira.ToInt();
                        }
                        grafikObj.ChartName = ResourceStrings.GetMessage(43480) + sayac;
                        grafikObj.Points.AddRange(filtreli);
                        grafikObj.IndexMap.Add(satirIndex + 1, row.DosyaSira.ToInt());
                    }

                    // Overwritten on every row, so a page ends up with the AnmaCap of its last
                    // row.
                    grafikObj.Cap = row.AnmaCap;

                    // With 4 rows per chart, rows at satirIndex 3 and 7 close pages; for 10 rows
                    // the last row, index 9, is then added by the check below, giving 3 pages.
                    if ((satirIndex + 1) % ReportSettings.Ayarlar.ChartBasinaDusenSatirSayisi == 0)
                    {
                        _grafikList.Add(grafikObj);
                        // The new page keeps the file name so that group-15 rows on the next
                        // page are still compared against it.
                        grafikObj = new ChartPageData(grafikObj.Name);
                        sayac++;
                    }

                    // Adds the unfinished last page only if it holds rows: with 8 rows at 4 per
                    // chart, index 7 closes a page and the fresh empty one is skipped.
                    if (satirIndex == dsGrafik.vwGrafikCelik.Count - 1 &&
                        !_grafikList.Contains(grafikObj) && grafikObj.IndexMap.Count > 0)
                    {
                        _grafikList.Add(grafikObj);
                    }
                }
                return;
            }
            //Boş Dip Not
            DipNotVar = true;

            // Footnotes here are picked by the list setting, or its type's default when the
            // setting is null, not by report number.
            dipNotTA.Fill(dsGrafik.vwRaporDipNot,
                ReportSettings.Ayarlar.RaporListesiTanimlamaSekli.GetValueOrDefault());
            // One empty page keeps GrafikVar true and matches the chart count of 1 passed in
            // DataSourceDemanded.
            _grafikList.Add(new ChartPageData());
        }

        #region Properties

        /// <summary>
        /// True once any chart page exists; errors are logged and then rethrown, as in every
        /// handler of this class.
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

        #endregion Properties

        /// <summary>
        /// Needed before the report is generated again, because xrLine2_PrintOnPage only counts up
        /// and leaves the line solid after the last row.
        /// </summary>
        public override void ResetIndexes()
        {
            try
            {
                // A second run starts again at the first row, with dotted separators.
                _currentRowIndex = 0;
                xrLine2.LineStyle = DashStyle.Dot;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }

        #region Event'ler


        private void xrLine2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            try
            {
                // The counter advances once per separator print; with RowCount 3, the print at
                // counter 2 switches the line to solid.
                if (_currentRowIndex == RowCount - 1)
                {
                    xrLine2.LineStyle = DashStyle.Solid;
                }
                _currentRowIndex++;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = string.Empty;
            XRTableCell xrTableCell50 = null;
            try
            {
                // The column name and the token turned into a line break both come from resource
                // strings.
                text = GetCurrentColumnValue(ResourceStrings.GetMessage(3831)).ToStr();

                xrTableCell50 = sender as XRTableCell;
                if (xrTableCell50 != null)
                {
                    xrTableCell50.Text = text.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, text, xrTableCell50);
                throw;
            }
        }

        private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            XRLabel xrLabel2 = null;
            try
            {
                xrLabel2 = sender as XRLabel;
                if (xrLabel2 != null)
                {
                    // Replaces a resource-held placeholder with the total page count, formatted in
                    // the current culture.
                    xrLabel2.Text = xrLabel2.Text.Replace(ResourceStrings.GetMessage(36375),
                        e.PageCount.ToString(CultureInfo.CurrentCulture));
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, xrLabel2);
                throw;
            }
        }

        private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = string.Empty;
            XRTableCell xrTableCell52 = null;
            try
            {
                // Same rewrite as xrTableCell50_PrintOnPage, for a different column.
                text = GetCurrentColumnValue(ResourceStrings.GetMessage(4255)).ToStr();
                xrTableCell52 = sender as XRTableCell;
                if (xrTableCell52 != null)
                {
                    xrTableCell52.Text = text.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, text, xrTableCell52);
                throw;
            }
        }

        private void qrCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Runs on each print of the QR control, so its content is recreated every time.
                CreateQrCode(qrCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void RptCelikCubukDeney_DataSourceDemanded(object sender, EventArgs e)
        {
            // Declared outside the try so the logged value shows how far the count got, 0 if the
            // failure came first.
            int chartCount = default;
            try
            {
                if (!ReportSettings.RaporDipNotuAlme)
                {
                    // Rows are refilled before the chart count is worked out; converting the
                    // per-chart setting to double keeps the division from truncating before
                    // rounding up.
                    vwGrafikCelikTableAdapter.FillByGroupFooter(dsGrafik.vwGrafikCelik, _raporNo);
                    _subReport = new RptSubCelikNumuneBilgisi();
                    subDetayBilgi.ReportSource = _subReport;
                    _subReport.ShowForReport(_raporNo);
                    //yukarı yuvarla
                    chartCount = Math.Ceiling(RowCount / ReportSettings.Ayarlar.ChartBasinaDusenSatirSayisi.ToDouble())
                         .ToInt();
                    // One chart per chart page: 10 rows at 4 per chart give
                    // 2.5 → 3, like the pages of _grafikList.
                    subCharts.ReportSource = new RptSubCharts(_grafikList, chartCount, _chartHelper);
                    return;
                }

                //Boş Dip Not
                vwGrafikCelikTableAdapter.FillByGroupFooter(dsGrafik.vwGrafikCelik, ResourceStrings.GetMessage(36915));
                _subReport = new RptSubCelikNumuneBilgisi();
                subDetayBilgi.ReportSource = _subReport;
                _subReport.ShowForReport(_raporNo);
                // A count of 1 matches the single empty page the constructor adds on this path.
                subCharts.ReportSource = new RptSubCharts(_grafikList, 1, _chartHelper);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, chartCount);
                throw;
            }
        }

        private void xrTableCell32_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            try
            {
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        #endregion Event'ler
    }
}
