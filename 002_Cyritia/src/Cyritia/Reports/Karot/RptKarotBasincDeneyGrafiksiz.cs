/*
 * Prepares a printed report for one report number from the DsGrafik dataset. The constructor loads
 * footnote rows and vwGrafikKarot rows for that number, stops early with a message in Hata when a
 * check fails, and attaches an RptTestCekiciDeney subreport. It also computes a per-group average
 * of BasincMukavemeti and hands it to each matching row through GroupState. Event handlers run
 * later during printing: they fill text placeholders, build the QR code and barcode, and show or
 * hide the logo. DataSourceDemanded rebuilds the subreport from _raporNo each time the report asks
 * for data.
 */
using System;
using System.Drawing.Printing;
using System.Globalization;
using System.Linq;
using DevExpress.XtraReports.UI;
using DevExpress.XtraPrinting.BarCode;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;
using DatabaseHelper;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeneyGrafiksiz : BaseReport
    {
        /// <summary>
        /// Report number kept from the constructor so that DataSourceDemanded can build a fresh
        /// subreport for the same report.
        /// </summary>
        private readonly string _raporNo;
        /// <summary>
        /// Designer container; Dispose releases it.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private DetailBand Detail;
        private TopMarginBand TopMargin;
        private BottomMarginBand BottomMargin;
        private GroupHeaderBand GroupHeader1;
        private XRTable xrTable1;
        private PageHeaderBand PageHeader;
        private XRTableRow xrTableRow4;
        private XRTableCell xrTableCell13;
        private XRTableRow xrTableRow5;
        private XRTableCell xrTableCell11;
        private XRTableCell xrTableCell10;
        private XRTableRow xrTableRow6;
        private XRTableCell xrTableCell9;
        private XRTableCell xrTableCell14;
        private XRTableRow xrTableRow7;
        private XRTableCell xrTableCell15;
        private XRTableCell xrTableCell16;
        private XRTableRow xrTableRow8;
        private XRTableCell xrTableCell17;
        private XRTableRow xrTableRow9;
        private XRTableCell xrTableCell19;
        private XRTableRow xrTableRow10;
        private XRTableCell xrTableCell22;
        private XRTableCell xrTableCell21;
        private XRTableCell xrTableCell23;
        private XRTableCell xrTableCell20;
        private XRTableRow xrTableRow11;
        private XRTableCell xrTableCell24;
        private XRTableCell xrTableCell25;
        private XRTableCell xrTableCell26;
        private XRTable xrTable4;
        private XRTableRow xrTableRow28;
        private XRTableCell xrTableCell74;
        private XRTableRow xrTableRow29;
        private XRTableCell xrTableCell75;
        private XRTableCell xrTableCell76;
        private XRTableCell xrTableCell82;
        private XRTableCell xrTableCell84;
        private GroupHeaderBand GroupHeader2;
        private FormattingRule frlLastLine;
        private GroupHeaderBand GroupHeader3;
        private XRTable xrTable2;
        private XRTableRow xrTableRow12;
        private XRTableRow xrTableRow13;
        private XRTableCell xrTableCell34;
        private XRTableCell xrTableCell35;
        private XRTableCell xrTableCell36;
        private XRTableCell xrTableCell37;
        private XRTableRow xrTableRow14;
        private XRTableCell xrTableCell38;
        private XRTableCell xrTableCell39;
        private XRTableCell xrTableCell40;
        private XRTableCell xrTableCell42;
        private XRTableCell xrTableCell64;
        private XRLabel xrLabel1;
        private XRTableCell xrTableCell65;
        private XRTableCell xrTableCell44;
        private XRPageInfo xrPageInfo1;
        private XRTable xrTable7;
        private XRTableRow xrTableRow19;
        private XRTableCell xrTableCell49;
        private XRTableCell xrTableCell51;
        private XRTableRow xrTableRow20;
        private XRTableCell xrTableCell50;
        private XRTableCell xrTableCell52;
        private GroupFooterBand GroupFooter1;
        private XRLabel xrLabel2;
        private XRTableCell xrTableCell2;
        private XRBarCode qrCode;
        private XRTable xrTable3;
        private XRTableRow xrTableRow22;
        private XRTableCell xrTableCell31;
        private XRTableCell xrTableCell32;
        private XRTableCell xrTableCell68;
        private XRTableCell xrTableCell69;
        private XRTableCell xrTableCell53;
        private XRTableCell xrTableCell28;
        private XRTableRow xrTableRow1;
        private XRTableCell xrTableCell3;
        private XRTableCell xrTableCell4;
        private XRTableCell xrTableCell5;
        private XRTableCell xrTableCell6;
        /// <summary>
        /// Dataset shared by the table adapters below; the bands read their current column values
        /// from it.
        /// </summary>
        private DsGrafik dsGrafik;
        private vwGrafikKarotTableAdapter vwGrafikKarotTableAdapter;
        private XRTableCell xrTableCell7;
        private XRTable xrTable5;
        private XRTableRow xrTableRow2;
        private XRTableCell xrTableCell1;
        private XRTableRow xrTableRow15;
        private XRTableCell xrTableCell18;
        private XRTableCell xrTableCell27;
        private ReportFooterBand ReportFooter;
        private XRSubreport subTestCekici;
        private XRPictureBox pbxLogo;
        private XRBarCode barCode;

        /// <summary>
        /// The constructor loads the report's rows, stores group averages on them and attaches the
        /// rebound hammer subreport.
        /// </summary>
        public RptKarotBasincDeneyGrafiksiz(string raporNo)
        {
            this._raporNo = raporNo;
            InitializeComponent();

            // The QR symbology is set in code: byte compaction, error correction level Q and
            // automatic version sizing, so longer payloads get a larger symbol.
            qrCode.Symbology = new QRCodeGenerator();
            ((QRCodeGenerator)qrCode.Symbology).CompactionMode = QRCodeCompactionMode.Byte;
            ((QRCodeGenerator)qrCode.Symbology).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.Q;
            ((QRCodeGenerator)qrCode.Symbology).Version = QRCodeVersion.AutoVersion;

            vwRaporDipNotTableAdapter notTa = new vwRaporDipNotTableAdapter();
            // Loads footnote rows for this report number into the dataset; the row count decides
            // whether the station check below runs.
            notTa.Fill(dsGrafik.vwRaporDipNot, raporNo, 3);
            // With no footnote rows on a station that is not compatible, Hata tells why and
            // construction stops. The map edits, data load, averages and subreport setup are then
            // skipped.
            if (dsGrafik.vwRaporDipNot.Rows.Count == 0)
            {
                if (!ReportSettings.IstasyonUyumlu)
                {
                    Hata = string.Format("{0} numaralı rapor alınmayacak istasyonda kaydedilmiş. İşleme Devam edilsin mi?", raporNo, Degiskenler.SistemTarihi);
                    return;
                }
            }

            // Runs only once the footnote and station check has passed, so a report stopped there
            // keeps its earlier detail state.
            SetDetailVisible(true);

            vwGrafikKarotTableAdapter.Fill(dsGrafik.vwGrafikKarot, raporNo);
            // An empty result means there is nothing to print, so construction ends with Hata set
            // and the subreport is never attached.
            if (dsGrafik.vwGrafikKarot.Rows.Count == 0)
            {
                Hata = "Rapor grafiği bulunamadı!";
                return;
            }

            // Clears ReadOnly on the column whose name comes from resource message 4320, because a
            // read-only DataColumn rejects assignments to its rows.
            dsGrafik.vwGrafikKarot.Columns[ResourceStrings.GetMessage(4320)].ReadOnly = false;
            // Copies the rows into a list once, so the grouping and each per-group filter below
            // walk the same snapshot.
            var vwKarotRows = dsGrafik.vwGrafikKarot.Cast<DsGrafik.vwGrafikKarotRow>().ToList();
            // Rows are grouped by RaporNo as text, and BasincMukavemeti is averaged per group. For example,
            // three rows with 20, 24 and 28 give 24. GroupBy yields only non-empty groups, so
            // Average always has values.
            var vwDeneyGroup = vwKarotRows
                .GroupBy(row => row.RaporNo.ToString())
                .Select(g => new KeyedAverage<string, double>(g.Key, g.Average(t => t.BasincMukavemeti)));
            // For each group, a new GroupState holds that group's key and average; rows passing
            // MatchesValue are collected and then each is passed to ApplyValue.
            foreach (var x in vwDeneyGroup)
            {
                var state = new GroupState();
                state.Values = x;
                // ToList finishes the filtering before any row is changed, so ApplyValue cannot
                // affect which rows MatchesValue selects.
                var vwKarotGrafikRows = vwKarotRows.Where(state.MatchesValue).ToList();
                vwKarotGrafikRows.ForEach(state.ApplyValue);
            }

            // The subreport is built from the stored report number and attached before its
            // footnote flag is checked.
            RptTestCekiciDeney rTestCekici = new RptTestCekiciDeney(_raporNo);
            subTestCekici.ReportSource = rTestCekici;
            // A subreport without a footnote on a station that is not compatible ends setup with
            // Hata set.
            if (!rTestCekici.DipNotVar && !ReportSettings.IstasyonUyumlu)
            {
                Hata = string.Format("{0} numaralı rapor alınmayacak istasyonda kaydedilmiş. İşleme Devam edilsin mi?", _raporNo, Degiskenler.SistemTarihi);
                return;
            }
            // A subreport with no generated pages takes its visibility from
            // ReportSettings.IsComponentVisible; otherwise its existing pages are cleared.
            if (subTestCekici.PrintingSystem.Pages.Count == 0)
                subTestCekici.Visible = ReportSettings.IsComponentVisible;
            else
                subTestCekici.PrintingSystem.Pages.Clear();
        }

        private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            // Reads the signature template from the current row; Convert.ToString turns a null or
            // DBNull value into an empty string, so Replace below never sees null.
            var template = Convert.ToString(GetCurrentColumnValue("NumuneAlmaImza"));
            var cell = sender as XRTableCell;
            if (cell != null)
            {
                // Every [Tarih] placeholder in the template is replaced with the system date
                // string.
                cell.Text = template.Replace("[Tarih]", Degiskenler.SistemTarihi);
            }
        }

        private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            var label = sender as XRLabel;
            if (label != null)
            {
                var data = label.Text;
                // PageIndex is zero-based, so the third page has index 2 and prints as 3.
                var p = e.PageIndex + 1;
                // The [PageNo] placeholder takes the page number, written with invariant culture.
                label.Text = data.Replace("[PageNo]", p.ToString(CultureInfo.InvariantCulture));
            }
        }

        private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            // Same pattern as the sampling signature cell, but the template is read from the
            // LaboratuvarEntry column.
            var template = Convert.ToString(GetCurrentColumnValue("LaboratuvarEntry"));
            var cell = sender as XRTableCell;
            if (cell != null)
            {
                cell.Text = template.Replace("[Tarih]", Degiskenler.SistemTarihi);
            }
        }

        private void qrCode_BeforePrint(object sender, PrintEventArgs e)
        {
            // The QR content is built by the base report's CreateQrCode just before the control
            // prints.
            CreateQrCode(qrCode);
        }

        private void pbxLogo_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            // The logo path is read from settings at print time, not cached.
            var imageFilename = ReportSettings.LogoFileName;
            // When the logo setting fails VarMi, the picture box is hidden rather than printed
            // empty.
            if (imageFilename.VarMi())
            {
                pbxLogo.ImageUrl = imageFilename;
            }
            else
            {
                pbxLogo.Visible = false;
            }
        }

        private void RptKarotBasincDeneyGrafiksiz_DataSourceDemanded(object sender, EventArgs e)
        {
            // Rebuilds the subreport and repeats the page check from the constructor, but without
            // the footnote and station check.
            var rTestCekici = new RptTestCekiciDeney(_raporNo);
            subTestCekici.ReportSource = rTestCekici;
            if (subTestCekici.PrintingSystem.Pages.Count == 0)
                subTestCekici.Visible = ReportSettings.IsComponentVisible;
            else
                subTestCekici.PrintingSystem.Pages.Clear();
        }

        private void barCode_BeforePrint(object sender, PrintEventArgs e)
        {
            // The barcode content is built by the base report's CreateBarCode just before the
            // control prints.
            CreateBarCode(barCode);
        }

        override protected void Dispose(bool disposing)
        {
            if (disposing)
            {
                // Designer components are disposed only on explicit disposal, not from a
                // finalizer, before the base report releases its own resources.
                if (components != null)
                    components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
