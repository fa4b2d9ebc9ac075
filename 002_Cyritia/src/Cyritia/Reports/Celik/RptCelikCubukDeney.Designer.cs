using System.Collections.Generic;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;
using Cyritia.Reports.Subs;

namespace Cyritia.Reports.Celik
{
    partial class RptCelikCubukDeney
    {
        private System.ComponentModel.IContainer components;
        private string _raporNo;
        private readonly List<ChartPageData> _grafikList = new List<ChartPageData>();
        private int _currentRowIndex;
        private RptSubCelikNumuneBilgisi _subReport;

        private DsGrafik dsGrafik;
        private vwGrafikCelikTableAdapter vwGrafikCelikTableAdapter;
        private DevExpress.XtraReports.UI.PageHeaderBand PageHeader;
        private DevExpress.XtraReports.UI.XRPictureBox pbxLogo;
        private DevExpress.XtraReports.UI.XRBarCode qrCode;
        private DevExpress.XtraReports.UI.XRLabel xrLabel2;
        private DevExpress.XtraReports.UI.GroupHeaderBand GroupHeader1;
        private DevExpress.XtraReports.UI.XRBarCode barCode;
        private DevExpress.XtraReports.UI.XRTable xrTable1;
        private DevExpress.XtraReports.UI.XRTableRow xrTableRow1;
        private DevExpress.XtraReports.UI.XRTableCell xrTableCell1;
        private DevExpress.XtraReports.UI.XRTableCell xrTableCell11;
        private DevExpress.XtraReports.UI.XRTableRow xrTableRow2;
        private DevExpress.XtraReports.UI.XRTableCell xrTableCell2;
        private DevExpress.XtraReports.UI.XRSubreport subDetayBilgi;
        private DevExpress.XtraReports.UI.DetailBand Detail;
        private DevExpress.XtraReports.UI.XRTable xrTable3;
        private DevExpress.XtraReports.UI.XRTableRow xrTableRow3;
        private DevExpress.XtraReports.UI.XRTableCell xrTableCell32;
        private DevExpress.XtraReports.UI.XRLine xrLine2;
        private DevExpress.XtraReports.UI.GroupFooterBand GroupFooter1;
        private DevExpress.XtraReports.UI.XRLabel xrLabel3;
        private DevExpress.XtraReports.UI.XRTable xrTable7;
        private DevExpress.XtraReports.UI.XRTableRow xrTableRow7;
        private DevExpress.XtraReports.UI.XRTableCell xrTableCell50;
        private DevExpress.XtraReports.UI.XRTableCell xrTableCell52;
        private DevExpress.XtraReports.UI.GroupFooterBand GroupFooter2;
        private DevExpress.XtraReports.UI.XRChart chart1;

        #region Designer generated code

        private void InitializeComponent()
        {
            dsGrafik = new DsGrafik();
            vwGrafikCelikTableAdapter = new vwGrafikCelikTableAdapter();
            PageHeader = new DevExpress.XtraReports.UI.PageHeaderBand();
            pbxLogo = new DevExpress.XtraReports.UI.XRPictureBox();
            qrCode = new DevExpress.XtraReports.UI.XRBarCode();
            DevExpress.XtraPrinting.BarCode.QRCodeGenerator qRCodeGenerator1 = new DevExpress.XtraPrinting.BarCode.QRCodeGenerator();
            xrLabel2 = new DevExpress.XtraReports.UI.XRLabel();
            GroupHeader1 = new DevExpress.XtraReports.UI.GroupHeaderBand();
            barCode = new DevExpress.XtraReports.UI.XRBarCode();
            xrTable1 = new DevExpress.XtraReports.UI.XRTable();
            xrTableRow1 = new DevExpress.XtraReports.UI.XRTableRow();
            xrTableCell1 = new DevExpress.XtraReports.UI.XRTableCell();
            xrTableCell11 = new DevExpress.XtraReports.UI.XRTableCell();
            xrTableRow2 = new DevExpress.XtraReports.UI.XRTableRow();
            xrTableCell2 = new DevExpress.XtraReports.UI.XRTableCell();
            subDetayBilgi = new DevExpress.XtraReports.UI.XRSubreport();
            Detail = new DevExpress.XtraReports.UI.DetailBand();
            xrTable3 = new DevExpress.XtraReports.UI.XRTable();
            xrTableRow3 = new DevExpress.XtraReports.UI.XRTableRow();
            xrTableCell32 = new DevExpress.XtraReports.UI.XRTableCell();
            xrLine2 = new DevExpress.XtraReports.UI.XRLine();
            GroupFooter1 = new DevExpress.XtraReports.UI.GroupFooterBand();
            xrLabel3 = new DevExpress.XtraReports.UI.XRLabel();
            xrTable7 = new DevExpress.XtraReports.UI.XRTable();
            xrTableRow7 = new DevExpress.XtraReports.UI.XRTableRow();
            xrTableCell50 = new DevExpress.XtraReports.UI.XRTableCell();
            xrTableCell52 = new DevExpress.XtraReports.UI.XRTableCell();
            GroupFooter2 = new DevExpress.XtraReports.UI.GroupFooterBand();
            chart1 = new DevExpress.XtraReports.UI.XRChart();
            ((System.ComponentModel.ISupportInitialize)dsGrafik).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this).BeginInit();
            // 
            // PageHeader
            // 
            PageHeader.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
             pbxLogo,
             qrCode,
             xrLabel2});
            PageHeader.Name = nameof(PageHeader);
            // 
            // pbxLogo
            // 
            pbxLogo.Name = nameof(pbxLogo);
            pbxLogo.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(pbxLogo_PrintOnPage);
            // 
            // qrCode
            // 
            qrCode.Name = nameof(qrCode);
            qRCodeGenerator1.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte;
            qRCodeGenerator1.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.Q;
            qRCodeGenerator1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.AutoVersion;
            qrCode.Symbology = qRCodeGenerator1;
            qrCode.BeforePrint += new System.Drawing.Printing.PrintEventHandler(qrCode_BeforePrint);
            // 
            // xrLabel2
            // 
            xrLabel2.Name = nameof(xrLabel2);
            xrLabel2.Text = "GRAFİK";
            xrLabel2.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(xrLabel2_PrintOnPage);
            // 
            // GroupHeader1
            // 
            GroupHeader1.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
             barCode,
             xrTable1,
             subDetayBilgi});
            GroupHeader1.Name = ResourceStrings.GetMessage(36171);
            // 
            // barCode
            // 
            barCode.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
             new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikCelik.RaporNo")});
            barCode.Name = nameof(barCode);
            barCode.Symbology = new DevExpress.XtraPrinting.BarCode.Code128Generator();
            barCode.BeforePrint += new System.Drawing.Printing.PrintEventHandler(barCode_BeforePrint);
            // 
            // xrTable1
            // 
            xrTable1.Name = ResourceStrings.GetMessage(36196);
            xrTable1.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
             xrTableRow1,
             xrTableRow2});
            // 
            // xrTableRow1
            // 
            xrTableRow1.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
             xrTableCell1,
             xrTableCell11});
            xrTableRow1.Name = nameof(xrTableRow1);
            // 
            // xrTableCell1
            // 
            xrTableCell1.Name = nameof(xrTableCell1);
            // 
            // xrTableCell11
            // 
            xrTableCell11.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
             new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikCelik.YapiSahibi")});
            xrTableCell11.Name = nameof(xrTableCell11);
            // 
            // xrTableRow2
            // 
            xrTableRow2.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
             xrTableCell2});
            xrTableRow2.Name = nameof(xrTableRow2);
            // 
            // xrTableCell2
            // 
            xrTableCell2.Name = nameof(xrTableCell2);
            // 
            // subDetayBilgi
            // 
            subDetayBilgi.Name = nameof(subDetayBilgi);
            // 
            // Detail
            // 
            Detail.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
             xrTable3,
             xrLine2});
            Detail.Name = nameof(Detail);
            // 
            // xrTable3
            // 
            xrTable3.Name = nameof(xrTable3);
            xrTable3.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
             xrTableRow3});
            // 
            // xrTableRow3
            // 
            xrTableRow3.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
             xrTableCell32});
            xrTableRow3.Name = nameof(xrTableRow3);
            // 
            // xrTableCell32
            // 
            xrTableCell32.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
             new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikCelik.AnmaCap")});
            xrTableCell32.Name = nameof(xrTableCell32);
            xrTableCell32.BeforePrint += new System.Drawing.Printing.PrintEventHandler(xrTableCell32_BeforePrint);
            xrTableCell32.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(xrTableCell32_PrintOnPage);
            // 
            // xrLine2
            // 
            xrLine2.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot;
            xrLine2.Name = nameof(xrLine2);
            xrLine2.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(xrLine2_PrintOnPage);
            // 
            // GroupFooter1
            // 
            GroupFooter1.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
             xrLabel3,
             xrTable7});
            GroupFooter1.Name = nameof(GroupFooter1);
            // 
            // xrLabel3
            // 
            xrLabel3.Multiline = true;
            xrLabel3.Name = nameof(xrLabel3);
            xrLabel3.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(xrLabel3_PrintOnPage);
            // 
            // xrTable7
            // 
            xrTable7.Name = nameof(xrTable7);
            xrTable7.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
             xrTableRow7});
            // 
            // xrTableRow7
            // 
            xrTableRow7.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
             xrTableCell50,
             xrTableCell52});
            xrTableRow7.Name = nameof(xrTableRow7);
            // 
            // xrTableCell50
            // 
            xrTableCell50.Multiline = true;
            xrTableCell50.Name = nameof(xrTableCell50);
            xrTableCell50.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(xrTableCell50_PrintOnPage);
            // 
            // xrTableCell52
            // 
            xrTableCell52.Multiline = true;
            xrTableCell52.Name = nameof(xrTableCell52);
            xrTableCell52.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(xrTableCell52_PrintOnPage);
            // 
            // GroupFooter2
            // 
            GroupFooter2.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
             chart1});
            GroupFooter2.Level = 1;
            GroupFooter2.Name = nameof(GroupFooter2);
            // 
            // chart1
            // 
            chart1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False;
            chart1.LocationFloat = new DevExpress.Utils.PointFloat(0F, 0F);
            chart1.Name = nameof(chart1);
            chart1.SeriesSerializable = new DevExpress.XtraCharts.Series[0];
            chart1.SizeF = new System.Drawing.SizeF(258F, 200F);
            chart1.PrintOnPage += new DevExpress.XtraReports.UI.PrintOnPageEventHandler(chart1_PrintOnPage);
            // 
            // RptCelikCubukDeney
            // 
            Bands.AddRange(new DevExpress.XtraReports.UI.Band[] {
             PageHeader,
             GroupHeader1,
             Detail,
             GroupFooter1,
             GroupFooter2});
            DataMember = "vwGrafikCelik";
            DataSource = dsGrafik;
            DataSourceDemanded += new System.EventHandler(RptCelikCubukDeney_DataSourceDemanded);
            ((System.ComponentModel.ISupportInitialize)dsGrafik).EndInit();
            ((System.ComponentModel.ISupportInitialize)this).EndInit();
        }

        #endregion
    }
}
