using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Beton
{
    partial class RptBetonBasincDeneyEkli
    {
        #region Designer generated code

        /// <summary>
        /// The layout: the header with the QR code, barcode, logo and page label, one detail row per
        /// specimen, the Fck cells with the averages and charts sub-reports and the signature cells. The detail band
        /// stays hidden until the report's checks have passed.
        /// </summary>
        private void InitializeComponent()
        {
            dsGrafik = new DsGrafik();
            vwGrafikTableAdapter = new vwGrafikTableAdapter();
            TopMargin = new TopMarginBand();
            BottomMargin = new BottomMarginBand();
            PageHeader = new PageHeaderBand();
            Detail = new DetailBand();
            GroupFooter1 = new GroupFooterBand();
            GroupFooter2 = new GroupFooterBand();
            xrTable1 = new XRTable();
            xrTableRow4 = new XRTableRow();
            xrTableCell13 = new XRTableCell();
            xrTableRow5 = new XRTableRow();
            xrTableCell11 = new XRTableCell();
            xrTableCell10 = new XRTableCell();
            xrTable2 = new XRTable();
            xrTableRow12 = new XRTableRow();
            xrTableCell36 = new XRTableCell();
            xrTable4 = new XRTable();
            xrTableRow28 = new XRTableRow();
            xrTableCell81 = new XRTableCell();
            qrCode = new XRBarCode();
            barCode = new XRBarCode();
            pbxLogo = new XRPictureBox();
            xrPageInfo1 = new XRPageInfo();
            xrLabel2 = new XRLabel();
            xrTable3 = new XRTable();
            xrTableRow16 = new XRTableRow();
            cellSiraNo = new XRTableCell();
            xrTableCell32 = new XRTableCell();
            xrTableCell28 = new XRTableCell();
            xrTableCell45 = new XRTableCell();
            xrTableCell29 = new XRTableCell();
            xrTableCell30 = new XRTableCell();
            xrTableCell47 = new XRTableCell();
            pageBreak = new XRPageBreak();
            xrTable9 = new XRTable();
            xrTableRow27 = new XRTableRow();
            cellFck1Baslik = new XRTableCell();
            cellFck3Baslik = new XRTableCell();
            xrTableRow32 = new XRTableRow();
            cellFck1 = new XRTableCell();
            cellFck3 = new XRTableCell();
            subOrtalama = new XRSubreport();
            subCharts = new XRSubreport();
            xrTable7 = new XRTable();
            xrTableRow20 = new XRTableRow();
            xrTableCell50 = new XRTableCell();
            xrTableCell52 = new XRTableCell();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            //
            // PageHeader: the report's header table (whose first rows the barcode setting re-lays), the
            // heading cells, the QR code, barcode, logo and the page label.
            //
            xrTableCell13.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.RaporNo")});
            xrTableCell13.Name = nameof(xrTableCell13);
            xrTableRow4.Cells.AddRange(new XRTableCell[] {
            xrTableCell13});
            xrTableRow4.Name = nameof(xrTableRow4);
            xrTableCell11.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.Aciklama")});
            xrTableCell11.Name = nameof(xrTableCell11);
            xrTableCell10.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.YapiSahibi")});
            xrTableCell10.Name = nameof(xrTableCell10);
            xrTableRow5.Cells.AddRange(new XRTableCell[] {
            xrTableCell11,
            xrTableCell10});
            xrTableRow5.Name = nameof(xrTableRow5);
            xrTable1.Rows.AddRange(new XRTableRow[] {
            xrTableRow4,
            xrTableRow5});
            xrTable1.Name = ResourceStrings.GetMessage(36196);
            xrTableCell36.Name = nameof(xrTableCell36);
            xrTableRow12.Cells.AddRange(new XRTableCell[] {
            xrTableCell36});
            xrTableRow12.Name = nameof(xrTableRow12);
            xrTable2.Rows.AddRange(new XRTableRow[] {
            xrTableRow12});
            xrTable2.Name = nameof(xrTable2);
            xrTableCell81.Name = nameof(xrTableCell81);
            xrTableRow28.Cells.AddRange(new XRTableCell[] {
            xrTableCell81});
            xrTableRow28.Name = nameof(xrTableRow28);
            xrTable4.Rows.AddRange(new XRTableRow[] {
            xrTableRow28});
            xrTable4.Name = nameof(xrTable4);
            qrCode.Name = nameof(qrCode);
            qrCode.BeforePrint += new System.Drawing.Printing.PrintEventHandler(qrCode_BeforePrint);
            barCode.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.RaporNo")});
            barCode.Name = nameof(barCode);
            barCode.BeforePrint += new System.Drawing.Printing.PrintEventHandler(barCode_BeforePrint);
            pbxLogo.Name = nameof(pbxLogo);
            pbxLogo.PrintOnPage += new PrintOnPageEventHandler(pbxLogo_PrintOnPage);
            xrPageInfo1.Format = "{0}";
            xrPageInfo1.Name = nameof(xrPageInfo1);
            xrLabel2.Name = nameof(xrLabel2);
            xrLabel2.Text = "/#";
            xrLabel2.PrintOnPage += new PrintOnPageEventHandler(xrLabel2_PrintOnPage);
            PageHeader.Controls.AddRange(new XRControl[] {
            xrTable1,
            xrTable2,
            xrTable4,
            qrCode,
            barCode,
            pbxLogo,
            xrPageInfo1,
            xrLabel2});
            PageHeader.Name = ResourceStrings.GetMessage(36171);
            //
            // Detail: one row per specimen, and the page break (never printed).
            //
            cellSiraNo.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.DosyaSira")});
            cellSiraNo.Name = nameof(cellSiraNo);
            xrTableCell32.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.LabNo")});
            xrTableCell32.Name = nameof(xrTableCell32);
            xrTableCell28.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.DeneyTarihi", "{0:dd.MM.yyyy}")});
            xrTableCell28.Name = nameof(xrTableCell28);
            xrTableCell45.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.BetonYasi")});
            xrTableCell45.Name = nameof(xrTableCell45);
            xrTableCell29.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.KirilmaYuku")});
            xrTableCell29.Name = nameof(xrTableCell29);
            xrTableCell30.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.BasincDayanimi")});
            xrTableCell30.Name = nameof(xrTableCell30);
            xrTableCell47.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.Slamp")});
            xrTableCell47.Name = nameof(xrTableCell47);
            xrTableCell47.TextChanged += new System.EventHandler(xrTableCell47_TextChanged);
            xrTableRow16.Cells.AddRange(new XRTableCell[] {
            cellSiraNo,
            xrTableCell32,
            xrTableCell28,
            xrTableCell45,
            xrTableCell29,
            xrTableCell30,
            xrTableCell47});
            xrTableRow16.Name = nameof(xrTableRow16);
            xrTable3.Rows.AddRange(new XRTableRow[] {
            xrTableRow16});
            xrTable3.Name = nameof(xrTable3);
            pageBreak.Name = nameof(pageBreak);
            pageBreak.BeforePrint += new System.Drawing.Printing.PrintEventHandler(pageBreak_BeforePrint);
            Detail.Controls.AddRange(new XRControl[] {
            xrTable3,
            pageBreak});
            Detail.Name = nameof(Detail);
            Detail.Visible = false;
            //
            // GroupFooter1: the Fck cells (28 days only), the averages and the charts sub-reports.
            //
            cellFck1Baslik.Name = nameof(cellFck1Baslik);
            cellFck3Baslik.Name = nameof(cellFck3Baslik);
            xrTableRow27.Cells.AddRange(new XRTableCell[] {
            cellFck1Baslik,
            cellFck3Baslik});
            xrTableRow27.Name = nameof(xrTableRow27);
            cellFck1.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.Fck-1")});
            cellFck1.Name = nameof(cellFck1);
            cellFck3.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "vwGrafik.Fck-3")});
            cellFck3.Name = nameof(cellFck3);
            xrTableRow32.Cells.AddRange(new XRTableCell[] {
            cellFck1,
            cellFck3});
            xrTableRow32.Name = nameof(xrTableRow32);
            xrTable9.Rows.AddRange(new XRTableRow[] {
            xrTableRow27,
            xrTableRow32});
            xrTable9.Name = nameof(xrTable9);
            subOrtalama.Name = nameof(subOrtalama);
            subCharts.Name = nameof(subCharts);
            GroupFooter1.Controls.AddRange(new XRControl[] {
            xrTable9,
            subOrtalama,
            subCharts});
            GroupFooter1.Name = nameof(GroupFooter1);
            //
            // GroupFooter2: the signature cells.
            //
            xrTableCell50.Name = nameof(xrTableCell50);
            xrTableCell50.PrintOnPage += new PrintOnPageEventHandler(xrTableCell50_PrintOnPage);
            xrTableCell52.Name = nameof(xrTableCell52);
            xrTableCell52.PrintOnPage += new PrintOnPageEventHandler(xrTableCell52_PrintOnPage);
            xrTableRow20.Cells.AddRange(new XRTableCell[] {
            xrTableCell50,
            xrTableCell52});
            xrTableRow20.Name = nameof(xrTableRow20);
            xrTable7.Rows.AddRange(new XRTableRow[] {
            xrTableRow20});
            xrTable7.Name = nameof(xrTable7);
            GroupFooter2.Controls.AddRange(new XRControl[] {
            xrTable7});
            GroupFooter2.Level = 1;
            GroupFooter2.Name = nameof(GroupFooter2);
            TopMargin.Name = nameof(TopMargin);
            BottomMargin.Name = nameof(BottomMargin);
            //
            // RptBetonBasincDeneyEkli
            //
            this.Bands.AddRange(new Band[] {
            TopMargin,
            PageHeader,
            Detail,
            GroupFooter1,
            GroupFooter2,
            BottomMargin});
            this.DataMember = "vwGrafik";
            this.DataSource = dsGrafik;
            this.Margins = new System.Drawing.Printing.Margins(40, 30, 30, 30);
            this.PageHeight = 1169;
            this.PageWidth = 827;
            this.PaperKind = System.Drawing.Printing.PaperKind.A4;
            this.DataSourceDemanded += new System.EventHandler(RptBetonBasincDeney_DataSourceDemanded);
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
        }

        #endregion
    }
}
