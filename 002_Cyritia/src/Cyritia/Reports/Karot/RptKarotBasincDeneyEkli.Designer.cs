using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeneyEkli : BaseReport
    {
        private readonly string _raporNo;
        private System.ComponentModel.IContainer components;
        private DetailBand Detail;
        private TopMarginBand TopMargin;
        private BottomMarginBand BottomMargin;
        private GroupHeaderBand GroupHeader1;
        private GroupFooterBand GroupFooter1;
        private ReportFooterBand ReportFooter;
        private XRTable xrTable3;
        private XRTableRow xrTableRow22;
        private XRTableCell xrTableCell31;
        private XRTableCell xrTableCell32;
        private XRTableCell xrTableCell68;
        private XRTableCell xrTableCell69;
        private XRPageBreak pageBreak;
        private XRPictureBox pbxLogo;
        private XRTable xrTable1;
        private XRTableRow xrTableRow5;
        private XRTableCell xrTableCell11;
        private XRBarCode barCode;
        private XRTable xrTable7;
        private XRTableRow xrTableRow20;
        private XRTableCell xrTableCell50;
        private XRTableCell xrTableCell52;
        private XRLabel xrLabel2;
        private XRBarCode qrCode;
        private XRSubreport subCharts;
        private XRSubreport subTestCekici;
        private DsGrafik dsGrafik;
        private vwGrafikKarotTableAdapter vwGrafikKarotTableAdapter;

        private void InitializeComponent()
        {
            Detail = new DetailBand();
            xrTable3 = new XRTable();
            xrTableRow22 = new XRTableRow();
            xrTableCell31 = new XRTableCell();
            xrTableCell32 = new XRTableCell();
            xrTableCell68 = new XRTableCell();
            xrTableCell69 = new XRTableCell();
            pageBreak = new XRPageBreak();
            TopMargin = new TopMarginBand();
            BottomMargin = new BottomMarginBand();
            GroupHeader1 = new GroupHeaderBand();
            pbxLogo = new XRPictureBox();
            xrTable1 = new XRTable();
            xrTableRow5 = new XRTableRow();
            xrTableCell11 = new XRTableCell();
            barCode = new XRBarCode();
            GroupFooter1 = new GroupFooterBand();
            xrTable7 = new XRTable();
            xrTableRow20 = new XRTableRow();
            xrTableCell50 = new XRTableCell();
            xrTableCell52 = new XRTableCell();
            xrLabel2 = new XRLabel();
            qrCode = new XRBarCode();
            ReportFooter = new ReportFooterBand();
            subCharts = new XRSubreport();
            subTestCekici = new XRSubreport();
            dsGrafik = new DsGrafik();
            vwGrafikKarotTableAdapter = new vwGrafikKarotTableAdapter();
            ((System.ComponentModel.ISupportInitialize)this).BeginInit();
            // 
            // Detail: one row per core sample
            // 
            Detail.Controls.AddRange(new XRControl[] { xrTable3, pageBreak });
            Detail.HeightF = 12F;
            Detail.Name = nameof(Detail);
            xrTable3.Name = nameof(xrTable3);
            xrTable3.Rows.AddRange(new XRTableRow[] { xrTableRow22 });
            xrTable3.SizeF = new System.Drawing.SizeF(777F, 10F);
            xrTableRow22.Cells.AddRange(new XRTableCell[] { xrTableCell31, xrTableCell32, xrTableCell68, xrTableCell69 });
            xrTableRow22.Name = nameof(xrTableRow22);
            xrTableCell31.DataBindings.AddRange(new XRBinding[] { new XRBinding("Text", null, "vwGrafikKarot.KarotNo") });
            xrTableCell31.Name = nameof(xrTableCell31);
            xrTableCell32.DataBindings.AddRange(new XRBinding[] { new XRBinding("Text", null, "vwGrafikKarot.BlokKatAks") });
            xrTableCell32.Name = nameof(xrTableCell32);
            xrTableCell68.DataBindings.AddRange(new XRBinding[] { new XRBinding("Text", null, "vwGrafikKarot.BasincMukavemeti") });
            xrTableCell68.Name = nameof(xrTableCell68);
            xrTableCell69.DataBindings.AddRange(new XRBinding[] { new XRBinding("Text", null, "vwGrafikKarot.Ortalama") });
            xrTableCell69.Name = nameof(xrTableCell69);
            pageBreak.LocationFloat = new DevExpress.Utils.PointFloat(0F, 10F);
            pageBreak.Name = nameof(pageBreak);
            pageBreak.BeforePrint += pageBreak_BeforePrint;
            TopMargin.Name = nameof(TopMargin);
            BottomMargin.Name = nameof(BottomMargin);
            // 
            // GroupHeader1: logo, report header, barcode
            // 
            GroupHeader1.Controls.AddRange(new XRControl[] { pbxLogo, xrTable1, barCode });
            GroupHeader1.Name = ResourceStrings.GetMessage(36171);
            GroupHeader1.RepeatEveryPage = true;
            pbxLogo.Name = nameof(pbxLogo);
            pbxLogo.PrintOnPage += pbxLogo_PrintOnPage;
            xrTable1.Name = nameof(xrTable1);
            xrTable1.Rows.AddRange(new XRTableRow[] { xrTableRow5 });
            xrTableRow5.Cells.AddRange(new XRTableCell[] { xrTableCell11 });
            xrTableRow5.Name = nameof(xrTableRow5);
            xrTableCell11.DataBindings.AddRange(new XRBinding[] { new XRBinding("Text", null, "vwGrafikKarot.RaporNo") });
            xrTableCell11.Name = nameof(xrTableCell11);
            barCode.DataBindings.AddRange(new XRBinding[] { new XRBinding("Text", null, "vwGrafikKarot.RaporNo") });
            barCode.Name = nameof(barCode);
            barCode.ShowText = false;
            barCode.Symbology = new DevExpress.XtraPrinting.BarCode.Code128Generator();
            barCode.BeforePrint += barCode_BeforePrint;
            // 
            // GroupFooter1: signatures, page label, QR code
            // 
            GroupFooter1.Controls.AddRange(new XRControl[] { xrTable7, xrLabel2, qrCode });
            GroupFooter1.Name = nameof(GroupFooter1);
            GroupFooter1.PrintAtBottom = true;
            xrTable7.Name = nameof(xrTable7);
            xrTable7.Rows.AddRange(new XRTableRow[] { xrTableRow20 });
            xrTableRow20.Cells.AddRange(new XRTableCell[] { xrTableCell50, xrTableCell52 });
            xrTableRow20.Name = nameof(xrTableRow20);
            xrTableCell50.Multiline = true;
            xrTableCell50.Name = nameof(xrTableCell50);
            xrTableCell50.PrintOnPage += xrTableCell50_PrintOnPage;
            xrTableCell52.Multiline = true;
            xrTableCell52.Name = nameof(xrTableCell52);
            xrTableCell52.PrintOnPage += xrTableCell52_PrintOnPage;
            xrLabel2.Name = nameof(xrLabel2);
            xrLabel2.Text = ResourceStrings.GetMessage(36375);
            xrLabel2.PrintOnPage += xrLabel2_PrintOnPage;
            qrCode.Name = nameof(qrCode);
            qrCode.ShowText = false;
            qrCode.BeforePrint += qrCode_BeforePrint;
            // 
            // ReportFooter: the chart sub-report and the rebound-hammer sub-report
            // 
            ReportFooter.Controls.AddRange(new XRControl[] { subCharts, subTestCekici });
            ReportFooter.Name = nameof(ReportFooter);
            subCharts.Name = nameof(subCharts);
            subTestCekici.Name = nameof(subTestCekici);
            dsGrafik.DataSetName = "DsGrafik";
            vwGrafikKarotTableAdapter.ClearBeforeFill = true;
            // 
            // RptKarotBasincDeneyEkli
            // 
            Bands.AddRange(new Band[] { Detail, TopMargin, BottomMargin, GroupHeader1, GroupFooter1, ReportFooter });
            DataMember = "vwGrafikKarot";
            DataSource = dsGrafik;
            DataSourceDemanded += RptKarotBasincDeneyEkli_DataSourceDemanded;
            ((System.ComponentModel.ISupportInitialize)this).EndInit();
        }
    }
}
