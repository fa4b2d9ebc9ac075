using System;
using System.Data;
using System.Drawing.Printing;
using System.Globalization;
using System.Linq;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Beton
{
    /// <summary>
    /// The averages sub-report of the concrete reports: one row per specimen set (the specimens of one lab number) of
    /// the report at the chosen age, with its running number, the number of specimens and their mean compressive
    /// strength.
    /// </summary>
    public class RptSubOrtalama : XtraReport
    {
        private int _siraNo;
        private System.ComponentModel.IContainer components;
        private DsGrafik dsGrafik;
        private vwGrafikTableAdapter vwGrafikTableAdapter;
        private DetailBand Detail;
        private TopMarginBand TopMargin;
        private BottomMarginBand BottomMargin;
        private XRTable xrTable1;
        private XRTableRow xrTableRow1;
        private XRTableCell cellSiraNo;
        private XRTableCell cellLabNo;
        private XRTableCell cellAdet;
        private XRTableCell cellOrtalama;

        public RptSubOrtalama()
        {
            InitializeComponent();
        }

        /// <summary>Curing age in days whose specimens are averaged.</summary>
        public string Gun { get; set; }

        public string RaporNo { get; set; }

        /// <summary>Starts the set numbers from 1 again before the document is made once more.</summary>
        public void ResetIndexes()
        {
            _siraNo = 0;
        }

        private void RptSubOrtalama_DataSourceDemanded(object sender, EventArgs e)
        {
            var ortalamalar = default(DataTable);
            try
            {
                vwGrafikTableAdapter.Fill(dsGrafik.vwGrafik, RaporNo);
                dsGrafik.vwGrafik.DefaultView.RowFilter = string.Format("Gun = {0}", Gun);

                ortalamalar = new DataTable("Ortalama");
                ortalamalar.Columns.Add("LabNo", typeof(string));
                ortalamalar.Columns.Add("Adet", typeof(int));
                ortalamalar.Columns.Add("Ortalama", typeof(double));
                foreach (var takim in dsGrafik.vwGrafik.DefaultView.Cast<DataRowView>().GroupBy(r => ConvertHelper.ToStr(r["LabNo"])))
                {
                    ortalamalar.Rows.Add(takim.Key, takim.Count(), takim.Average(r => ConvertHelper.ToDouble(r["BasincDayanimi"])));
                }

                DataSource = ortalamalar;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, ortalamalar);
                throw;
            }
        }

        private void cellSiraNo_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                _siraNo++;
                cellSiraNo.Text = _siraNo.ToString(CultureInfo.InvariantCulture);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                    components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            dsGrafik = new DsGrafik();
            vwGrafikTableAdapter = new vwGrafikTableAdapter();
            Detail = new DetailBand();
            TopMargin = new TopMarginBand();
            BottomMargin = new BottomMarginBand();
            xrTable1 = new XRTable();
            xrTableRow1 = new XRTableRow();
            cellSiraNo = new XRTableCell();
            cellLabNo = new XRTableCell();
            cellAdet = new XRTableCell();
            cellOrtalama = new XRTableCell();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            cellSiraNo.Name = nameof(cellSiraNo);
            cellSiraNo.BeforePrint += new PrintEventHandler(cellSiraNo_BeforePrint);
            cellLabNo.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "LabNo")});
            cellLabNo.Name = nameof(cellLabNo);
            cellAdet.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "Adet")});
            cellAdet.Name = nameof(cellAdet);
            cellOrtalama.DataBindings.AddRange(new XRBinding[] {
            new XRBinding("Text", null, "Ortalama", "{0:0.0}")});
            cellOrtalama.Name = nameof(cellOrtalama);
            xrTableRow1.Cells.AddRange(new XRTableCell[] {
            cellSiraNo,
            cellLabNo,
            cellAdet,
            cellOrtalama});
            xrTableRow1.Name = nameof(xrTableRow1);
            xrTable1.Rows.AddRange(new XRTableRow[] {
            xrTableRow1});
            xrTable1.Name = nameof(xrTable1);
            Detail.Controls.AddRange(new XRControl[] {
            xrTable1});
            Detail.Name = nameof(Detail);
            TopMargin.HeightF = 0F;
            TopMargin.Name = nameof(TopMargin);
            BottomMargin.HeightF = 0F;
            BottomMargin.Name = nameof(BottomMargin);
            this.Bands.AddRange(new Band[] {
            Detail,
            TopMargin,
            BottomMargin});
            this.Margins = new Margins(0, 0, 0, 0);
            this.DataSourceDemanded += new EventHandler(RptSubOrtalama_DataSourceDemanded);
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
        }
    }
}
