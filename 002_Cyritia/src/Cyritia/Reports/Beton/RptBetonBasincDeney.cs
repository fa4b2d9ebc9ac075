/*
 * Builds a concrete compressive-test report for one report number and test day by turning graph
 * rows into chart page data. The constructor loads footnote rows, then the report's graph rows,
 * and keeps only the rows of the requested day. It stops with a message in Hata when footnotes,
 * graph rows or series are missing, or when a row matches the invalid-parameter filter. Each row
 * adds one indexed group of data points, and every three rows form one ChartPageData with a chart
 * name from chart1 to chart4 and a page index, collected in _grafikList. The ZKKayitli setting
 * skips all of this and leaves a single empty chart entry.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using DevExpress.XtraPrinting.BarCode;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Beton
{
    public partial class RptBetonBasincDeney : BaseReport
    {
        /// <summary>
        /// Program code of the data file for the row being processed; the constructor loop sets it
        /// for each row, and it decides how that row's point index is chosen.
        /// </summary>
        private readonly int _dosyaProgram;
        private readonly string _raporNo;
        private readonly string _gun;
        private RptSubOrtalama _rptSubOrtalama;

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
        private XRTableCell xrTableCell18;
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
        private XRTableCell xrTableCell77;
        private XRTableCell xrTableCell81;
        private XRTableCell xrTableCell82;
        private XRTableCell xrTableCell83;
        private XRTableCell xrTableCell84;
        private XRTableCell xrTableCell85;
        private GroupHeaderBand GroupHeader2;
        private GroupFooterBand GroupFooter1;
        private FormattingRule frlLastLine;
        private GroupHeaderBand GroupHeader3;
        private XRTable xrTable2;
        private XRTableRow xrTableRow12;
        private XRTableRow xrTableRow13;
        private XRTableCell xrTableCell34;
        private XRTableCell xrTableCell35;
        private XRTableCell xrTableCell36;
        private XRTableRow xrTableRow14;
        private XRTableCell xrTableCell38;
        private XRTableCell xrTableCell39;
        private XRTableCell xrTableCell40;
        private XRChart chart1;
        private XRChart chart2;
        private XRTableRow xrTableRow23;
        private XRTableCell xrTableCell57;
        private XRTableCell xrTableCell58;
        private XRTableCell xrTableCell64;
        private XRLabel xrLabel1;
        private XRPageBreak pageBreak;
        private XRChart chart4;
        private XRChart chart3;
        private XRTableCell xrTableCell65;
        private XRTableCell xrTableCell44;
        private XRPageInfo xrPageInfo1;
        private XRTable xrTable3;
        private XRTableRow xrTableRow16;
        private XRTableCell cellSiraNo;
        private XRTableCell xrTableCell32;
        private XRTableCell xrTableCell28;
        private XRTableCell xrTableCell45;
        private XRTableCell xrTableCell29;
        private XRTableCell xrTableCell41;
        private XRTableCell xrTableCell30;
        private XRTableCell xrTableCell31;
        private XRTableCell xrTableCell46;
        private XRTable xrTable7;
        private XRTableRow xrTableRow19;
        private XRTableCell xrTableCell49;
        private XRTableCell xrTableCell51;
        private XRTableRow xrTableRow20;
        private XRTableCell xrTableCell50;
        private XRTableCell xrTableCell52;
        private GroupFooterBand GroupFooter2;
        private GroupFooterBand GroupFooter3;
        private XRTable xrTable9;
        private XRTableRow xrTableRow27;
        private XRTableCell cellFck1Baslik;
        private XRTableCell cellFck3Baslik;
        private XRTableRow xrTableRow32;
        private XRTableCell cellFck1;
        private XRTableCell cellFck3;
        private XRSubreport subOrtalama;
        private XRTable xrTable8;
        private XRTableRow xrTableRow25;
        private XRTableCell xrTableCell27;
        private XRTableCell xrTableCell60;
        private XRTableCell xrTableCell43;
        private XRTableCell xrTableCell61;
        private XRLabel xrLabel2;
        private XRTableCell xrTableCell2;
        private XRTableCell xrTableCell1;
        private XRTableCell xrTableCell8;
        private XRTableCell xrTableCell7;
        private XRTableRow xrTableRow1;
        private XRTableCell xrTableCell5;
        private XRTableCell xrTableCell6;
        private XRBarCode qrCode;
        private XRPictureBox pbxLogo;
        private XRTableRow xrTableRow2;
        private XRTableCell xrTableCell3;
        private XRTableCell xrTableCell4;
        private XRTableCell xrTableCell12;
        private vwGrafikTableAdapter vwGrafikTableAdapter;
        private DsGrafik dsGrafik;
        private XRTableCell xrTableCell47;
        private XRTableCell xrTableCell48;
        private XRTable xrTable6;
        private XRTableRow xrTableRow30;
        private XRTableCell xrTableCell78;
        private XRTableRow xrTableRow31;
        private XRTableCell xrTableCell79;
        private XRTableCell xrTableCell80;
        private XRTableCell xrTableCell54;
        private XRTableCell xrTableCell53;
        private XRTableCell xrTableCell55;
        private XRTableCell xrTableCell56;
        private XRBarCode barCode;

        private readonly ChartBuilder _chartHelper = new ChartBuilder();
        /// <summary>
        /// One entry per chart, added in row order by the constructor and emptied when a series
        /// fails to load.
        /// </summary>
        private readonly List<ChartPageData> _grafikList = new List<ChartPageData>();
        /// <summary>
        /// Footnote adapter; each FillBy form loads rows into dsGrafik.vwRaporDipNot.
        /// </summary>
        private readonly vwRaporDipNotTableAdapter _raporDipNotTableAdapter = new vwRaporDipNotTableAdapter();

        /// <summary>
        /// Builds only the layout: no data is loaded and the readonly fields keep their defaults.
        /// </summary>
        public RptBetonBasincDeney()
        {
            InitializeComponent();
        }
        /// <summary>
        /// Checks run in a fixed order, footnotes before graph rows, and SetDetailVisible(true) is
        /// reached only after all of them pass, so every early return with a message in Hata skips
        /// it.
        /// </summary>
        public RptBetonBasincDeney(string raporNo, string gun)
        {
            _raporNo = raporNo;
            _gun = gun;

            InitializeComponent();

            // With ZKKayitli set, footnotes come from the laboratory's DipNotId and one empty
            // ChartPageData is added, so no graph rows are read and the QR code is not configured.
            if (ReportSettings.ZKKayitli)
            {
                SetDetailVisible(true);
                _raporDipNotTableAdapter.FillBy(dsGrafik.vwRaporDipNot, ReportSettings.Laboratuvar.DipNotId.Value);
                _grafikList.Add(new ChartPageData());
                return;
            }

            // The QR code uses byte compaction, error correction level Q and a version chosen
            // automatically from the data length.
            qrCode.Symbology = new QRCodeGenerator();
            ((QRCodeGenerator)qrCode.Symbology).CompactionMode = QRCodeCompactionMode.Byte;
            ((QRCodeGenerator)qrCode.Symbology).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.Q;
            ((QRCodeGenerator)qrCode.Symbology).Version = QRCodeVersion.AutoVersion;

            _raporDipNotTableAdapter.FillBy(dsGrafik.vwRaporDipNot, raporNo, 1);
            // A report without footnote rows counts as an error only when AkrediteMi is off.
            if (dsGrafik.vwRaporDipNot.Count == 0 && !ReportSettings.AkrediteMi)
            {
                Hata = string.Format("Bu deneyin {0} no.lu raporu bulunmamaktadır", raporNo, ReportSettings.LoggedInName);

                return;
            }

            if (ReportSettings.AkrediteMi)
            {
                // In accredited mode the footnotes are loaded again with this overload after the
                // per-report load.
                _raporDipNotTableAdapter.FillBy(dsGrafik.vwRaporDipNot, 1);
            }

            vwGrafikTableAdapter.FillBy(dsGrafik.vwGrafik, raporNo);
            if (dsGrafik.vwGrafik.Count == 0)
            {
                Hata = "Bu rapora ait grafik bulunmamaktadır!";
                return;
            }

            // Only rows whose Gun equals the requested day pass, and ToTable copies them, so later
            // filters on dtGraph leave dsGrafik.vwGrafik alone. The day text is placed directly
            // into the filter expression, so it must be something the expression parser accepts.
            dsGrafik.vwGrafik.DefaultView.RowFilter = string.Format("Gun = {0}", gun);

            var dtGraph = dsGrafik.vwGrafik.DefaultView.ToTable();

            // Cleared here because LoadSeries later writes its report into Hata, and that text is
            // then tested for whitespace.
            Hata = "";

            // Any row matching the filter from resource message 43265 marks the graph parameters
            // as invalid and ends the report with no charts.
            dtGraph.DefaultView.RowFilter = ResourceStrings.GetMessage(43265);
            var dtHatali = dtGraph.DefaultView.ToTable();
            if (dtHatali.Rows.Count > 0)
            {
                Hata = string.Format("Bu rapora ait grafik olusturacak prametreler hatalı!", ReportSettings.LoggedInName, ResourceStrings.GetMessage(58722));
                dtGraph.DefaultView.RowFilter = "";
                return;
            }
            dtGraph.DefaultView.RowFilter = "";

            SetDetailVisible(true);

            // grafik gathers rows until three are reached; gLoopCount is its slot on the current
            // page (1 to 4) and chartWidth is the page index.
            var grafik = new ChartPageData();
            int gLoopCount = 1;
            int chartWidth = 0;
            var deneyList = new List<DataPoint>();
            string report;
            for (int jk = 0; jk < dtGraph.Rows.Count; jk++)
            {
                var row = dtGraph.Rows[jk];
                _dosyaProgram = Convert.ToInt32(row[dsGrafik.vwGrafik.DosyaProgramColumn.ColumnName]);
                string yas = row[dsGrafik.vwGrafik.DosyaColumn.ColumnName].ToString();
                // Series are reloaded only when the file name differs from grafik.Name, so
                // consecutive rows of one file share the same deneyList.
                if (string.IsNullOrEmpty(grafik.Name) || string.Compare(grafik.Name, yas) != 0)
                {
                    grafik.Name = yas;

                    // LoadSeries returns the file's points and passes any error text back through
                    // report.
                    deneyList = _chartHelper.LoadSeries(_dosyaProgram, yas, out report);
                    Hata = report;
                    // Clearing the list means a data file that fails to load, or one with no
                    // points, renders no charts instead of some of them.
                    if (!string.IsNullOrWhiteSpace(Hata) || deneyList.Count == 0)
                    {
                        _grafikList.Clear();

                        return;
                    }
                }

                // The chart name goes from chart1 to chart4 and follows the chart's slot on the
                // page.
                grafik.ChartName = string.Format("chart{0}", gLoopCount);
                int gIndex;
                // For programs 6 and 12 the row's position becomes the index, and every loaded
                // point is relabeled with it, so all points are selected. For 26 the position is
                // used without relabeling. All other programs take the index from the DosyaSira
                // column.
                switch (_dosyaProgram)
                {
                    case 6:
                    case 12:
                        gIndex = jk + 1;
                        deneyList.ForEach(d => d.Index = gIndex);
                        break;
                    case 26:
                        gIndex = jk + 1;
                        break;
                    default:
                        gIndex = Convert.ToInt32(row[dsGrafik.vwGrafik.DosyaSiraColumn.ColumnName]);
                        break;
                }

                // Maps the 1-based row number to the chosen index; for example, the fourth row (jk
                // 3) with a DosyaSira of 2 maps 4 to 2.
                grafik.IndexMap.Add(jk + 1, gIndex);
                // Takes every point with an index up to gIndex, so a row also includes the points
                // of earlier rows. The loop below changes these point objects in place, giving
                // them this row's Id and gIndex. A later row with a higher index selects them
                // again and overwrites both values.
                var grafikDeneyleri = deneyList.Where(d => d.Index <= gIndex).ToList();
                foreach (var deney in grafikDeneyleri)
                {
                    deney.Id = jk + 1;
                    deney.Index = gIndex;
                }
                grafik.Points.AddRange(grafikDeneyleri);
                // Rewritten on every row, so an entry keeps the page value that was current when
                // its last row was added.
                grafik.PageIndex = chartWidth;

                // Every third row closes the entry. Rows 3 and 6 fill slots 1 and 2 of page 0; at
                // row 6 gLoopCount reaches 3 with jk 5 below 7, so page 1 starts. Rows 9, 12, 15
                // and 18 then fill slots 1 to 4, and gLoopCount 5 starts page 2. The first page
                // therefore holds two charts and each later page four.
                if ((jk + 1) % 3 == 0)
                {
                    _grafikList.Add(grafik);
                    grafik = new ChartPageData(grafik.Name);

                    gLoopCount++;
                    // && binds tighter than ||, so this reads (gLoopCount == 3 && jk < 7) ||
                    // gLoopCount > 4.
                    if (gLoopCount == 3 && jk < 7 || gLoopCount > 4)
                    {
                        chartWidth++;
                        gLoopCount = 1;
                    }
                }
                // On the last row a partly filled entry is added. The Contains check keeps out an
                // entry that was already added, and the count check keeps out an entry with no
                // mapped rows.
                if (jk == dtGraph.Rows.Count - 1)
                {
                    if (!_grafikList.Contains(grafik) && grafik.IndexMap.Count > 0)
                    {
                        _grafikList.Add(grafik);
                    }
                }
            }
        }
    }
}
