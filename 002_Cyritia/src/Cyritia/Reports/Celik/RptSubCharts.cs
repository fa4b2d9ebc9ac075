/*
 * Builds a single report page of vertically stacked charts, one per entry in the given page data
 * list. The constructor first builds the designer layout, whose only chart is chart1. It then
 * copies chart1's diagram and height into new charts named chart2 through chart plus the count,
 * each placed under the one before. Finally, ChartCiz fills every chart whose name matches a
 * ChartPageData entry through ChartBuilder.BuildChartSeries. The copies must exist before ChartCiz
 * runs, because it finds charts by their names.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraCharts;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;
using Helpers;

namespace Cyritia.Reports.Celik
{
    public class RptSubCharts : XtraReport
    {
        #region Readonlys

        private readonly int _chartCount;
        private readonly ChartBuilder _chartHelper;
        private readonly List<ChartPageData> _grafikList;

        #endregion

        private IContainer components;
        private DetailBand Detail;
        private TopMarginBand TopMargin;
        private BottomMarginBand BottomMargin;
        private XRChart chart1;

        public RptSubCharts(List<ChartPageData> grafikList, int chartCount, ChartBuilder chartHelper)
        {
            _grafikList = grafikList;
            _chartCount = chartCount;
            _chartHelper = chartHelper;
            InitializeComponent();
            if (ReportSettings.UseExtendedChart)
                chart1.Series.Add("", ViewType.SwiftPlot);
            AddChart();
            ChartCiz();
        }

        private void AddChart()
        {
            // Creates chartCount − 1 extra charts: a count of 3 adds chart2 and chart3, and a
            // count of 1 or less adds none.
            for (int i = 2; i < _chartCount + 1; i++)
            {
                XRChart subChart = new XRChart();
                XRChart myChart = chart1;
                if (i > 2)
                {
                    string exChartName = "chart" + (i - 1);
                    // Single throws unless exactly one chart has the previous name, so the charts
                    // must be created in this order.
                    myChart = Detail.Controls.OfType<XRChart>().Single(t => t.Name == exChartName);
                }

                // Chart height / width ve yerleşim düzeni
                subChart.Diagram.Assign(myChart.Diagram);
                subChart.HeightF = myChart.HeightF;
                // Chart Name
                subChart.Name = "chart" + i;
                // Önceki chartın altına yerleşir
                subChart.Top = myChart.Bottom;
                // Chart 0 soldan
                subChart.Left = 0;
                // Print event
                subChart.PrintOnPage += chart1_PrintOnPage;

                Detail.Controls.Add(subChart);
            }
        }

        private void chart1_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
        }

        private void ChartCiz()
        {
            List<XRChart> charts = Detail.Controls.OfType<XRChart>().ToList();
            for (int i = 0; i < charts.Count; i++)
            {
                XRChart chart = charts[i];
                if (chart != null)
                {
                    // SingleOrDefault throws if two page data entries share a chart name.
                    ChartPageData foundHelper = _grafikList.SingleOrDefault(t => t.ChartName == chart.Name);
                    if (foundHelper != null)
                    {
                        ChartBuilder.BuildChartSeries(ref chart, foundHelper);
                    }
                    else
                    {
                        // A chart without matching data stays visible only when extended charts
                        // are enabled.
                        chart.Visible = ReportSettings.UseExtendedChart;
                    }
                }
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.Detail = new DetailBand();
            this.chart1 = new XRChart();
            this.TopMargin = new TopMarginBand();
            this.BottomMargin = new BottomMarginBand();
            ((ISupportInitialize)(this.chart1)).BeginInit();
            ((ISupportInitialize)(this)).BeginInit();
            //
            // Detail
            //
            this.Detail.Controls.AddRange(new XRControl[] {
                this.chart1});
            this.Detail.HeightF = 335.2083F;
            this.Detail.Name = ResourceStrings.GetMessage(36947);
            //
            // chart1
            //
            this.chart1.BorderColor = Color.Black;
            this.chart1.Borders = BorderSide.None;
            this.chart1.Legend.Visibility = DefaultBoolean.False;
            this.chart1.LocationFloat = new PointFloat(0F, 0F);
            this.chart1.Name = ResourceStrings.GetMessage(43509);
            this.chart1.SeriesSerializable = new Series[0];
            this.chart1.SizeF = new SizeF(776.9999F, 335.2083F);
            this.chart1.PrintOnPage += new PrintOnPageEventHandler(this.chart1_PrintOnPage);
            //
            // TopMargin
            //
            this.TopMargin.HeightF = 0F;
            this.TopMargin.Name = ResourceStrings.GetMessage(38019);
            //
            // BottomMargin
            //
            this.BottomMargin.HeightF = 0F;
            this.BottomMargin.Name = ResourceStrings.GetMessage(38053);
            //
            // RptSubCharts
            //
            this.Bands.AddRange(new Band[] {
                this.Detail,
                this.TopMargin,
                this.BottomMargin});
            this.Margins = new System.Drawing.Printing.Margins(0, 0, 0, 0);
            this.PageHeight = 1169;
            this.PageWidth = 827;
            this.PaperKind = System.Drawing.Printing.PaperKind.A4;
            this.Version = ResourceStrings.GetMessage(42944);
            ((ISupportInitialize)(this.chart1)).EndInit();
            ((ISupportInitialize)(this)).EndInit();
        }
    }
}
