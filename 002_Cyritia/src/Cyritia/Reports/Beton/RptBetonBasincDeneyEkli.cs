/*
 * Turns the chart rows of one report number and one day into pages of chart data, with a footnote
 * table alongside. All the work happens in the two-argument constructor. When
 * ReportSettings.SondakikaGrafik is false, it sets up the QR barcode, fills the footnote and chart
 * tables, and checks each stage. A failed check leaves a message in Hata and returns early.
 * Otherwise it walks the day's rows and packs their matching data points into ChartPageData pages
 * in _grafikList, GrafikGossAdet rows per page. When the setting is true, it only fills footnotes
 * by page size and adds one empty page.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using CommonUtilities;
using DevExpress.XtraPrinting.BarCode;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.Tanimlamalar.Grafik;
using Resources;

namespace Cyritia.Reports.Beton
{
    public partial class RptBetonBasincDeneyEkli : BaseReport
    {
        /// <summary>
        /// Holds the Program value of the row being processed; the loop reassigns it for each row,
        /// which C# allows for a readonly field inside a constructor.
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
        private XRTableRow xrTableRow23;
        private XRTableCell xrTableCell57;
        private XRTableCell xrTableCell58;
        private XRTableCell xrTableCell64;
        private XRLabel xrLabel1;
        private XRPageBreak pageBreak;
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
        private Cyritia.DataSets.DsGrafik dsGrafik;
        private Cyritia.DataSets.DsGrafikTableAdapters.vwGrafikTableAdapter vwGrafikTableAdapter;
        private XRPictureBox pbxLogo;
        private XRTableRow xrTableRow2;
        private XRTableCell xrTableCell3;
        private XRTableCell xrTableCell4;
        private GroupFooterBand GroupFooter2;
        private GroupFooterBand GroupFooter3;
        private GroupFooterBand GroupFooter1;
        private XRSubreport subCharts;
        private XRTable xrTable3;
        private XRTableRow xrTableRow16;
        private XRTableCell cellSiraNo;
        private XRTableCell xrTableCell54;
        private XRTableCell xrTableCell32;
        private XRTableCell xrTableCell28;
        private XRTableCell xrTableCell45;
        private XRTableCell xrTableCell29;
        private XRTableCell xrTableCell41;
        private XRTableCell xrTableCell30;
        private XRTableCell xrTableCell31;
        private XRTableCell xrTableCell46;
        private XRTableCell xrTableCell47;
        private XRTable xrTable4;
        private XRTableRow xrTableRow28;
        private XRTableCell xrTableCell74;
        private XRTableRow xrTableRow29;
        private XRTableCell xrTableCell75;
        private XRTableCell xrTableCell53;
        private XRTableCell xrTableCell76;
        private XRTableCell xrTableCell77;
        private XRTable xrTable6;
        private XRTableRow xrTableRow30;
        private XRTableCell xrTableCell78;
        private XRTableRow xrTableRow31;
        private XRTableCell xrTableCell79;
        private XRTableCell xrTableCell80;
        private XRTableCell xrTableCell81;
        private XRTableCell xrTableCell82;
        private XRTableCell xrTableCell83;
        private XRTableCell xrTableCell84;
        private XRTableCell xrTableCell85;
        private XRTableCell xrTableCell48;
        private XRTableCell xrTableCell12;
        private XRBarCode barCode;
        private readonly ChartBuilder _chartHelper = new ChartBuilder();
        /// <summary>
        /// Pages built by the constructor in row order; cleared when a series load fails, so no
        /// partial set of pages is left behind.
        /// </summary>
        private readonly List<ChartPageData> _grafikList = new List<ChartPageData>();
        private readonly DataSets.DsGrafikTableAdapters.vwRaporDipNotTableAdapter _raporDipNotTableAdapter = new DataSets.DsGrafikTableAdapters.vwRaporDipNotTableAdapter();

        /// <summary>
        /// Builds the layout only: _raporNo and _gun stay null and _grafikList stays empty.
        /// </summary>
        public RptBetonBasincDeneyEkli()
        {
            InitializeComponent();
        }

        public RptBetonBasincDeneyEkli(string raporNo, string gun)
        {
            _raporNo = raporNo;
            _gun = gun;
            // Must run before the data steps, because qrCode, dsGrafik and vwGrafikTableAdapter
            // have no field initializer yet are used below.
            InitializeComponent();

            if (!ReportSettings.SondakikaGrafik)
            {
                // Byte compaction with error correction level Q; AutoVersion lets the symbol size
                // follow the length of the encoded text.
                qrCode.Symbology = new QRCodeGenerator();
                ((QRCodeGenerator)qrCode.Symbology).CompactionMode = QRCodeCompactionMode.Byte;
                ((QRCodeGenerator)qrCode.Symbology).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.Q;
                ((QRCodeGenerator)qrCode.Symbology).Version = QRCodeVersion.AutoVersion;

                // Loads footnote rows for this report number; the emptiness check below only stops
                // the report when the old-chart setting is off.
                _raporDipNotTableAdapter.FillBy(dsGrafik.vwRaporDipNot, raporNo, 1);

                if (dsGrafik.vwRaporDipNot.Rows.Count == 0 && !ReportSettings.EskiGrafikGossel)
                {
                    Hata = "Veri çekerken bir hata oluştu." + "\r\n" +
                        "Rapor No: " + raporNo + Environment.NewLine;
                    return;
                }

                // In old-chart mode the footnote table is filled again through FillGrafikNoZero,
                // even when the first fill returned rows.
                if (ReportSettings.EskiGrafikGossel)
                    _raporDipNotTableAdapter.FillGrafikNoZero(dsGrafik.vwRaporDipNot, 1);

                vwGrafikTableAdapter.FillBy(dsGrafik.vwGrafik, raporNo);

                // With no chart rows for the report, the constructor stops and leaves the no-data
                // message in Hata.
                if (dsGrafik.vwGrafik.Count == 0)
                {
                    Hata = CengText.Rpt_Beton_AlChartPrnt_GrafVeriYok;
                    return;
                }

                // The day value is appended to the filter prefix, and ToTable copies only the
                // matching rows into a new table. Later filters on that copy therefore leave the
                // view of vwGrafik untouched.
                dsGrafik.vwGrafik.DefaultView.RowFilter = CengText.GrafkBesleme + gun;
                DataTable table = dsGrafik.vwGrafik.DefaultView.ToTable();
                // Hata is cleared once chart rows exist; later checks may set it again.
                Hata = "";

                // A second filter on the copied rows: if any row matches it, the constructor stops
                // with a prompt to add a prfKontrol record.
                table.DefaultView.RowFilter = ResourceStrings.GetMessage(43265);
                DataTable table1 = table.DefaultView.ToTable();

                if (table1.Rows.Count > 0)
                {
                    Hata = "Lütfen prfKontrol tablosuna bu grafikle ilgili bir kayıt girin." +
                        Environment.NewLine + "Grafik No:";
                    return;
                }

                table.DefaultView.RowFilter = "";
                SetDetailVisible(true);

                // grafikData is the page being filled; pgList keeps the series of the current
                // MuayeneSiraNo and is reused while consecutive rows share that number.
                ChartPageData grafikData = new ChartPageData();
                var grafikKacinci = 1;
                var pgList = new List<DataPoint>();

                for (int dataIndex = 0; dataIndex < table.Rows.Count; dataIndex++)
                {
                    var state = new GroupState();
                    var dataRow = table.Rows[dataIndex];
                    _dosyaProgram = Convert.ToInt32(dataRow["Program"]);
                    string muaId = dataRow["MuayeneSiraNo"].ToString();

                    // Series are loaded only when MuayeneSiraNo differs from the previous row's.
                    // For rows A, A, B, LoadSeries runs twice. Because a new page is created with
                    // the previous name, a page break alone does not cause a reload.
                    if (string.IsNullOrEmpty(grafikData.Name) || grafikData.Name != muaId)
                    {
                        grafikData.Name = muaId;
                        pgList = _chartHelper.LoadSeries(_dosyaProgram, muaId, out string message);
                        Hata = message;

                        // Any message or an empty series clears every page built so far and
                        // aborts, so the report gets either all pages or none.
                        if (!string.IsNullOrWhiteSpace(Hata) || pgList.Count == 0)
                        {
                            _grafikList.Clear();
                            return;
                        }
                    }

                    // The chart title takes the number of the page being filled, which rises by
                    // one each time a page is closed.
                    grafikData.ChartName = ResourceStrings.GetMessage(43480) + grafikKacinci;

                    // Beton and Agrfk number rows by their 1-based position and run
                    // RunSpecimenTest on each point with this row's state. Celik uses the position
                    // only. Any other program takes the index from the row's SiraNo column.
                    switch (_dosyaProgram)
                    {
                        case (int)Program.Beton:
                        case (int)Program.Agrfk:
                            state.index = dataIndex + 1;
                            pgList.ForEach(state.RunSpecimenTest);
                            break;
                        case (int)Program.Celik:
                            state.index = dataIndex + 1;
                            break;
                        default:
                            state.index = Convert.ToInt32(dataRow["SiraNo"]);
                            break;
                    }

                    // Maps the 1-based row position to the index shown for it; for example, the
                    // third row with SiraNo 7 adds 3 → 7. Each page starts with its own map.
                    grafikData.IndexMap.Add(dataIndex + 1, state.index);

                    // Only points accepted by the state's predicate join the page, and each is
                    // stamped with the row position as Id and the chosen index.
                    var pointGruplist = pgList.Where(state.MatchesSpecimenTest).ToList();

                    foreach (var pointGroup in pointGruplist)
                    {
                        pointGroup.Id = dataIndex + 1;
                        pointGroup.Index = state.index;
                    }

                    grafikData.Points.AddRange(pointGruplist);
                    // Resets PageIndex for each row, including rows added to an existing page.
                    grafikData.PageIndex = 0;

                    // Closes the page after every GrafikGossAdet rows. With a size of 3 and 7
                    // rows, pages close after rows 3 and 6, and row 7 is added by the last-row
                    // check below. A size of 0 makes the modulo throw DivideByZeroException.
                    if ((dataIndex + 1) % Convert.ToInt32(ReportSettings.GrafikGossAdet) == 0)
                    {
                        _grafikList.Add(grafikData);
                        grafikData = new ChartPageData(grafikData.Name);
                        grafikKacinci++;
                    }

                    // On the last row the open page is added unless it is already listed. The
                    // IndexMap check skips the empty page created just after a close when the row
                    // count is an exact multiple of the page size, for example 6 rows with a size
                    // of 3.
                    if (dataIndex == table.Rows.Count - 1)
                    {
                        if (!_grafikList.Contains(grafikData) && grafikData.IndexMap.Count > 0)
                        {
                            _grafikList.Add(grafikData);
                        }
                    }
                }
            }
            else
            {
                // This path does no day filtering or validation: footnotes are filled using the
                // page size, and a single empty page is added.
                SetDetailVisible(true);
                _raporDipNotTableAdapter.FillGrafikNo(dsGrafik.vwRaporDipNot, Convert.ToInt32(ReportSettings.GrafikGossAdet));
                _grafikList.Add(new ChartPageData());
            }
        }
    }
}
