/*
 * Lays out a vertical stack of charts in the report's detail band and fills each one from a list
 * of chart data. The constructor stores its inputs and builds the designer layout with one chart.
 * It then clones that chart until there are _chartCount charts, each placed below the one before
 * it. Last, it fills every chart by matching its name to a ChartPageData entry.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraReports.UI;
using Helpers;

namespace Cyritia.Reports.Karot
{
    public class RptSubCharts : XtraReport
    {
        private readonly List<ChartPageData> _grafikList;
        private readonly int _dosyaProgram;
        private readonly int _chartCount;
        private readonly ChartBuilder _chartHelper;
        private System.ComponentModel.IContainer components;
        private DetailBand Detail;
        private TopMarginBand TopMargin;
        private BottomMarginBand BottomMargin;
        private XRChart chart1;

        #region Constructor Metodlar

        public RptSubCharts(List<ChartPageData> grafikList, int dosyaProgram, int chartCount, ChartBuilder chartHelper)
        {
            _grafikList = grafikList;
            _dosyaProgram = dosyaProgram;
            _chartCount = chartCount;
            _chartHelper = chartHelper;
            InitializeComponent();
            AddChart();
            ChartCiz();
        }

        #endregion

        #region Metodlar

        #region Oluşturma Metodları

        void AddChart()
        {
            // Starts at 2 because chart1 is the first chart. For _chartCount 3 it adds charts
            // numbered 2 and 3; a count of 0 or 1 adds none.
            for (int i = 2; i < _chartCount + 1; i++)
            {
                XRChart oKapakChart = new XRChart();
                XRChart oChart = chart1;
                if (i > 2)
                {
                    string exChartName = ResourceStrings.GetMessage(43480) + (i - 1);
                    // Finds the chart added in the previous pass by its numbered name. Single
                    // throws if no chart, or more than one chart, has that name.
                    oChart = Detail.Controls.OfType<XRChart>().Single(t => t.Name == exChartName);
                }

                // Each added chart takes its source chart's size and goes below it.
                oKapakChart.SizeF = oChart.SizeF;
                oKapakChart.Location = new System.Drawing.Point(oChart.Left, oChart.Bottom);
                oKapakChart.Name = ResourceStrings.GetMessage(43480) + i;
                oKapakChart.PaintAppearance.BackColor = oChart.PaintAppearance.BackColor;
                oKapakChart.PaletteBaseColorNumber = 0;
                oKapakChart.AppearanceNameSerializable = oChart.AppearanceNameSerializable;
                // Added charts share chart1's handler, which does nothing.
                oKapakChart.PrintOnPage += chart1_PrintOnPage;

                Detail.Controls.Add(oKapakChart);
            }
        }

        #endregion

        #region Hesaplama Metodları

        void ChartCiz()
        {
            // Includes chart1 and every added chart, in the order they were added to the band.
            List<XRChart> list = Detail.Controls.OfType<XRChart>().ToList();

            for (int i = 0; i < list.Count; i++)
            {
                var chart = list[i];
                if (chart != null)
                {
                    // SingleOrDefault throws if two entries share this chart name. When no entry
                    // matches, the chart is hidden.
                    ChartPageData graf = _grafikList.SingleOrDefault(t => t.ChartName == chart.Name);
                    
                    if (graf != null)
                    {
                        // When _dosyaProgram is 6, the entry's own Name is rewritten in the shared
                        // list. It keeps the text from one character past where the first resource
                        // string is found, then removes the second resource string. If the first
                        // string is absent, IndexOf returns -1 and the whole name is kept.
                        if (_dosyaProgram == 6)
                        {
                            var yon = graf.Name;
                            int ind = yon.IndexOf(ResourceStrings.GetMessage(43497), StringComparison.Ordinal);
                            graf.Name = yon.Substring(ind + 1).Replace(ResourceStrings.GetMessage(43500), "");
                        }

                        // chart is passed by ref, so if the builder assigns a new chart, only this
                        // local variable changes, not the control in Detail.Controls.
                        _chartHelper.BuildSwiftPlotChart(ref chart, graf);
                    }
                    else
                        chart.Visible = false;
                }
            }
        }

        #endregion

        #region Olay Metodları

        void chart1_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
        }

        #endregion

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                    components.Dispose();
            }
            // Disposes the components container first when disposing, then lets the base report
            // release its bands and controls.
            base.Dispose(disposing);
        }

        /// <summary>
        /// Component designer için gerekli metottur; 
        /// bu metodun içeriğini kod düzenleyici ile değiştirmeyin.
        /// </summary>
        void InitializeComponent()
        {
            Detail = new DetailBand();
            chart1 = new XRChart();
            TopMargin = new TopMarginBand();
            BottomMargin = new BottomMarginBand();

            ((System.ComponentModel.ISupportInitialize)(chart1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            Detail.Controls.AddRange(new XRControl[] {
            chart1});
            Detail.HeightF = 335.2083F;
            Detail.Name = ResourceStrings.GetMessage(36947);
            chart1.BorderColor = System.Drawing.Color.Black;
            chart1.Borders = DevExpress.XtraPrinting.BorderSide.None;
            chart1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False;
            chart1.LocationFloat = new DevExpress.Utils.PointFloat(0F, 0F);
            chart1.Name = ResourceStrings.GetMessage(43509);
            chart1.SeriesSerializable = new DevExpress.XtraCharts.Series[0];
            chart1.SizeF = new System.Drawing.SizeF(776.9999F, 335.2083F);
            chart1.PrintOnPage += new PrintOnPageEventHandler(chart1_PrintOnPage);
            TopMargin.HeightF = 0F;
            TopMargin.Name = ResourceStrings.GetMessage(38019);
            BottomMargin.HeightF = 0F;
            BottomMargin.Name = ResourceStrings.GetMessage(38053);
            this.Bands.AddRange(new Band[] {
            Detail,
            TopMargin,
            BottomMargin});
            this.Margins = new System.Drawing.Printing.Margins(0, 0, 0, 0);
            this.PageHeight = 1169;
            this.PageWidth = 827;
            this.PaperKind = System.Drawing.Printing.PaperKind.A4;
            this.Version = ResourceStrings.GetMessage(42944);
            ((System.ComponentModel.ISupportInitialize)(chart1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();

        }

        #endregion
    }
}
