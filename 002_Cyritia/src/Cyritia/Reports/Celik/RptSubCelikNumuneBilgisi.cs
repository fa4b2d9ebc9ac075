using System;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Subs
{
    /// <summary>
    /// Çelik numune bilgisi alt raporu: one line per steel sample of the report, from vwGrafikCelik.
    /// </summary>
    public class RptSubCelikNumuneBilgisi : XtraReport
    {
        private System.ComponentModel.IContainer components;
        private DsGrafik dsGrafik;
        private vwGrafikCelikTableAdapter vwGrafikCelikTableAdapter;
        private DetailBand Detail;
        private XRTable xrTable1;
        private XRTableRow xrTableRow1;
        private XRTableCell cellAlinmaTarihi;
        private XRTableCell cellIrsaliye;
        private XRTableCell cellTeminYeri;
        private XRTableCell cellKullanildigiYer;
        private XRTableCell cellAnmaCap;
        private XRTableCell cellIhzarat;

        public RptSubCelikNumuneBilgisi()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Loads the samples of the given report; the main report calls it each time its data is demanded.
        /// </summary>
        public void ShowForReport(string raporNo)
        {
            try
            {
                vwGrafikCelikTableAdapter.Fill(dsGrafik.vwGrafikCelik, raporNo);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, raporNo);
                throw;
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            dsGrafik = new DsGrafik();
            vwGrafikCelikTableAdapter = new vwGrafikCelikTableAdapter();
            Detail = new DetailBand();
            xrTable1 = new XRTable();
            xrTableRow1 = new XRTableRow();
            cellAlinmaTarihi = new XRTableCell();
            cellIrsaliye = new XRTableCell();
            cellTeminYeri = new XRTableCell();
            cellKullanildigiYer = new XRTableCell();
            cellAnmaCap = new XRTableCell();
            cellIhzarat = new XRTableCell();
            ((System.ComponentModel.ISupportInitialize)dsGrafik).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this).BeginInit();
            //
            // Detail
            //
            Detail.Controls.AddRange(new XRControl[] {
                xrTable1});
            Detail.Name = nameof(Detail);
            //
            // xrTable1
            //
            xrTable1.Name = nameof(xrTable1);
            xrTable1.Rows.AddRange(new XRTableRow[] {
                xrTableRow1});
            //
            // xrTableRow1
            //
            xrTableRow1.Cells.AddRange(new XRTableCell[] {
                cellAlinmaTarihi,
                cellIrsaliye,
                cellTeminYeri,
                cellKullanildigiYer,
                cellAnmaCap,
                cellIhzarat});
            xrTableRow1.Name = nameof(xrTableRow1);
            //
            // cells
            //
            cellAlinmaTarihi.DataBindings.AddRange(new XRBinding[] {
                new XRBinding("Text", null, "vwGrafikCelik.AlinmaTarihi", "{0:dd.MM.yyyy}")});
            cellAlinmaTarihi.Name = nameof(cellAlinmaTarihi);
            cellIrsaliye.DataBindings.AddRange(new XRBinding[] {
                new XRBinding("Text", null, "vwGrafikCelik.Irsaliye")});
            cellIrsaliye.Name = nameof(cellIrsaliye);
            cellTeminYeri.DataBindings.AddRange(new XRBinding[] {
                new XRBinding("Text", null, "vwGrafikCelik.TeminYeri")});
            cellTeminYeri.Name = nameof(cellTeminYeri);
            cellKullanildigiYer.DataBindings.AddRange(new XRBinding[] {
                new XRBinding("Text", null, "vwGrafikCelik.KullanildigiYer")});
            cellKullanildigiYer.Name = nameof(cellKullanildigiYer);
            cellAnmaCap.DataBindings.AddRange(new XRBinding[] {
                new XRBinding("Text", null, "vwGrafikCelik.AnmaCap")});
            cellAnmaCap.Name = nameof(cellAnmaCap);
            cellIhzarat.DataBindings.AddRange(new XRBinding[] {
                new XRBinding("Text", null, "vwGrafikCelik.Ihzarat")});
            cellIhzarat.Name = nameof(cellIhzarat);
            //
            // RptSubCelikNumuneBilgisi
            //
            Bands.AddRange(new Band[] {
                Detail});
            DataMember = "vwGrafikCelik";
            DataSource = dsGrafik;
            Margins = new System.Drawing.Printing.Margins(0, 0, 0, 0);
            ((System.ComponentModel.ISupportInitialize)dsGrafik).EndInit();
            ((System.ComponentModel.ISupportInitialize)this).EndInit();
        }
    }
}
