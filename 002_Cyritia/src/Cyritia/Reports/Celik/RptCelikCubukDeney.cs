/*
 * Builds a steel bar test report with one chart for each group of three test rows. The constructor
 * loads the footnotes and chart rows, stops with a message in Hata when a check fails, and
 * otherwise turns the rows into ChartPageData pages named "chart1", "chart2" and so on in
 * _grafikList. DataSourceDemanded later refills the rows, attaches the sample sub-report, strips
 * GroupFooter2 down to chart1 and copies it once per page in a grid of three across. Each chart's
 * PrintOnPage handler then finds its page in _grafikList by name and draws the series. Other
 * handlers format cells, labels, the logo and the separator line, and _currentRowIndex counts
 * separator prints until ResetIndexes sets it back.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.Reports.Subs;
using Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Celik
{
    public partial class RptCelikCubukDeney : BaseReport
    {
        /// <summary>
        /// Ana Rapor
        /// </summary>
        public RptCelikCubukDeney(string raporNo)
        {
            // The report number is kept because DataSourceDemanded fills the chart rows again with
            // it.
            _raporNo = raporNo;
            InitializeComponent();

            var dipNotTA = new vwRaporDipNotTableAdapter();
            if (!ReportSettings.IsDesignMode)
            {
                // Fills the footnote view for this report number with the fixed second argument 2;
                // the design-mode branch below uses an overload without a report number.
                dipNotTA.Fill(dsGrafik.vwRaporDipNot, raporNo, 2);
                // With no footnote, the report stops unless the QR footnote setting is on.
                if (dsGrafik.vwRaporDipNot.Count == 0 && !ReportSettings.QrDipNotGoster)
                {
                    // The message ends with the report number and a new line, and returning here
                    // leaves _grafikList empty and DipNotVar unset.
                    Hata = ResourceStrings.GetMessage(59631) + raporNo + Environment.NewLine;
                    return;
                }

                // DipNotVar is set only after the footnote check has passed, or in design mode at
                // the end of the constructor.
                DipNotVar = true;

                vwGrafikCelikTableAdapter.Fill(dsGrafik.vwGrafikCelik, raporNo);
                if (dsGrafik.vwGrafikCelik.Count == 0)
                {
                    Hata = ResourceStrings.GetMessage(59787);
                    return;
                }

                // Any row matching this filter stops the report with a combined message.
                dsGrafik.vwGrafikCelik.DefaultView.RowFilter = ResourceStrings.GetMessage(43265);
                if (dsGrafik.vwGrafikCelik.DefaultView.ToTable().Rows.Count > 0)
                {
                    Hata = ResourceStrings.GetMessage(43308) + Environment.NewLine + ResourceStrings.GetMessage(59894);
                    return;
                }
                // Clearing the filter restores the full default view for the rest of the
                // constructor.
                dsGrafik.vwGrafikCelik.DefaultView.RowFilter = "";

                // One chart page per three rows, named "chart" + n like the charts of GroupFooter2.
                var grafikObj = new ChartPageData();
                // sayac numbers the chart pages from 1, so the first page's ChartName is "chart1",
                // the chart placed in the designer.
                var sayac = 1;
                // Holds the points loaded most recently, which a group-15 row from a different
                // file reuses without reading again.
                var gruplu = new List<DataPoint>();

                for (var satirIndex = 0; satirIndex < dsGrafik.vwGrafikCelik.Count; satirIndex++)
                {
                    var row = dsGrafik.vwGrafikCelik[satirIndex];
                    // The DosyaProgram value, as an integer, is the group passed to the point
                    // loader and tested against 15 below.
                    var rowGrupID = row.DosyaProgram.ToInt();

                    // Group-15 rows share one file: it is read only while the page has no file yet or the
                    // same one; otherwise the points read for an earlier row are used again.
                    if (rowGrupID != 15 || string.IsNullOrEmpty(grafikObj.Name) || string.Equals(grafikObj.Name, row.Dosya))
                    {
                        grafikObj.Name = row.Dosya;
                        // The loader takes the group, the file, the zero-based row index and the
                        // row's nominal diameter and test values, and returns the points plus an
                        // error text through message.
                        gruplu = ChartBuilder.BuildPoints(rowGrupID, row.Dosya, satirIndex, row.Kopuz,
                            row.AnmaCap, row.Akma, row.Cekme, row.UzamaMiktari, out var message);

                        // A message from the loader, or no points, stops the charts.
                        Hata = message;
                        // Clearing _grafikList drops pages already finished as well, so no chart
                        // gets points after a failure.
                        if (!string.IsNullOrEmpty(Hata) || gruplu.Count == 0)
                        {
                            _grafikList.Clear();
                            return;
                        }
                    }

                    // By default a row's index is its 1-based position in the table; group-15 rows
                    // use their DosyaSira instead.
                    var sira = satirIndex + 1;
                    var noktalar = gruplu;
                    if (rowGrupID == 15)
                    {
                        // Only this row's points of the shared file are kept, numbered by its file order.
                        var rowFilter = new RowFilter();
                        // The row is held in the filter object so that its Matches method can be
                        // passed to Where as a predicate.
                        rowFilter.row = row;
                        noktalar = gruplu.Where(rowFilter.Matches).ToList();
                        sira = row.DosyaSira.ToInt();
                    }
                    foreach (DataPoint nokta in noktalar)
                    {
                        // Id is always the 1-based table position, while Index is sira and may
                        // differ for group-15 rows.
                        nokta.Id = satirIndex + 1;
                        nokta.Index = sira;
                    }
                    // Points of up to three rows build up in one page before it is stored.
                    grafikObj.Points.AddRange(noktalar);
                    grafikObj.ChartName = "chart" + sayac;
                    // Maps each row's 1-based position to its index on the chart, one entry per
                    // row on the page.
                    grafikObj.IndexMap.Add(satirIndex + 1, sira);

                    // Each row overwrites Cap, so a page keeps the nominal diameter of its last
                    // row.
                    grafikObj.Cap = row.AnmaCap;

                    // With five rows, after index 2 the test (2+1)%3 is 0, so page "chart1" is
                    // stored and a new page that keeps the file name starts with sayac 2. Rows 3
                    // and 4 fill "chart2", which the check below adds at the last row.
                    if ((satirIndex + 1) % 3 == 0)
                    {
                        _grafikList.Add(grafikObj);
                        grafikObj = new ChartPageData(grafikObj.Name);
                        sayac++;
                    }

                    // When the row count is a multiple of three, the last page has already been
                    // stored and replaced by an empty one, and the IndexMap count of 0 keeps that
                    // empty page out.
                    if (satirIndex == dsGrafik.vwGrafikCelik.Count - 1 &&
                        !_grafikList.Contains(grafikObj) && grafikObj.IndexMap.Count > 0)
                    {
                        _grafikList.Add(grafikObj);
                    }
                }
                // Returning here skips the design-mode footnote fill below.
                return;
            }
            //Boş Dip Not
            DipNotVar = true;
            // In design mode only the footnotes are filled, from a settings value, so the charts
            // get no pages and show the placeholder series.
            dipNotTA.Fill(dsGrafik.vwRaporDipNot, ReportSettings.Ayarlar.RaporListesiTanimlamaSekli.GetValueOrDefault());
        }

        #region Chart
        /// <summary>
        /// Copies chart1 into charts "chart2" up to "chart" + chartCount, so there is one chart per
        /// page. Each copy takes its diagram and size from the chart before it and is placed in a
        /// grid three wide. When chartCount is 1 or less, no copies are made.
        /// </summary>
        private void AddChart(int chartCount, int sonSatirGrafiklerinIlkGrafigi, int rowCount)
        {
            var chartIndex = 0;
            XRChart xRChart = null;
            XRChart chart = null;
            try
            {
                // Starting at 2 leaves chart1, the designer chart, as the first cell of the grid.
                for (chartIndex = 2; chartIndex < (chartCount + 1); chartIndex++)
                {
                    xRChart = new XRChart();
                    chart = chart1;
                    if (chartIndex > 2)
                    {
                        var exChartName = "chart" + (chartIndex - 1);
                        // Single needs exactly one control with the previous name, which holds
                        // because DataSourceDemanded removes every footer control except chart1
                        // before calling here.
                        chart = GroupFooter2.Controls.OfType<XRChart>().Single(t => t.Name == exChartName);
                    }
                    xRChart.Diagram.Assign(chart.Diagram);

                    xRChart.Name = "chart" + chartIndex;
                    xRChart.SizeF = chart.SizeF;

                    // Charts 4, 7, 10 and so on start a new grid row at the left edge, below the
                    // previous chart. The rest go to its right at the same top, so chart4 sits
                    // under chart3, which shares chart1's top.
                    if ((chartIndex - 1) % 3 == 0)
                    {
                        xRChart.LeftF = 0;
                        xRChart.TopF = chart.BottomF;
                    }
                    else
                    {
                        xRChart.LeftF = chart.RightF;
                        xRChart.TopF = chart.TopF;
                    }

                    // Only the first chart of the last grid row is moved down 100 for the listed
                    // row counts. The charts after it in that row copy its TopF, so the whole row
                    // moves.
                    if (chartIndex == sonSatirGrafiklerinIlkGrafigi)
                    {
                        switch (rowCount)
                        {
                            case 33:
                            case 75:
                            case 99:
                            case 120:
                            case 141:
                            case 165:
                            case 186:
                            case 210:
                                {
                                    xRChart.TopF = xRChart.TopF + 100;
                                    break;
                                }
                        }
                    }

                    // Every copy shares chart1's handler, which picks the page data by the chart's
                    // Name.
                    xRChart.PrintOnPage += chart1_PrintOnPage;

                    GroupFooter2.Controls.Add(xRChart);


                }

            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, chartCount, sonSatirGrafiklerinIlkGrafigi, rowCount, chartIndex, xRChart, chart);
                throw;
            }
        }
        #endregion



        private void xrLine2_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            try
            {
                // Once the print count reaches RowCount - 1, the line turns solid and stays solid
                // for later prints until ResetIndexes sets it back to dotted.
                if (_currentRowIndex == RowCount - 1)
                {
                    xrLine2.LineStyle = DashStyle.Solid;

                }
                _currentRowIndex++;

            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e);
                throw;
            }

        }

        private void xrTableCell50_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            string rapor = null;
            XRTableCell cell = null;
            try
            {
                // The column name comes from a resource string, and each occurrence of the
                // resource marker in its value becomes a line break.
                rapor = GetCurrentColumnValue(ResourceStrings.GetMessage(3831)).ToStr();
                cell = sender as XRTableCell;
                if (cell != null)
                {
                    cell.Text = rapor.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e, rapor, cell);
                throw;
            }
        }

        private void xrLabel2_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            XRLabel label = null;
            try
            {
                label = sender as XRLabel;
                if (label != null)
                {
                    var text = label.Text;
                    const string title = "GRAFİK";
                    var sira = e.PageIndex;
                    // The literal placeholder "GRAFİK" in the label is replaced by the page index
                    // given in e; if the text has no placeholder, it stays unchanged.
                    label.Text = text.Replace(title, sira.ToString(CultureInfo.InvariantCulture));
                }
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e, label);
                throw;
            }
        }

        private void xrTableCell52_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            string rapor = null;
            XRTableCell cell = null;
            try
            {
                // Works like the xrTableCell50 handler, but reads a different column.
                rapor = GetCurrentColumnValue(ResourceStrings.GetMessage(4255)).ToStr();

                cell = sender as XRTableCell;
                if (cell != null)
                {
                    cell.Text = rapor.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e, rapor, cell);
                throw;
            }
        }

        private void qrCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                CreateQrCode(qrCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void chart1_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            ChartPageData grafik = null;
            try
            {
                var chart = sender as XRChart;
                if (chart != null)
                {
                    // SingleOrDefault returns null when no page has this chart's name, for example
                    // after the constructor cleared the list, and it throws if two pages share a
                    // name.
                    grafik = _grafikList.SingleOrDefault(t => t.ChartName == chart.Name);
                    if (grafik != null)
                    {
                        // The chart is passed by reference to the builder together with the page's
                        // points.
                        ChartBuilder.BuildChartSeries(ref chart, grafik);
                    }
                    else
                    {
                        #region tasarım ekranında icon ekliyor
                        if (ReportSettings.IsDesignMode)
                        {
                            // An empty SwiftPlot series is added only so that the designer shows a
                            // chart icon.
                            chart.Series.Add("", ViewType.SwiftPlot);
                        }
                        #endregion
                    }
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, grafik);
                throw;
            }
        }



        private void RptCelikCubukDeney_DataSourceDemanded(object sender, EventArgs e)
        {
            List<XRControl> kontroller = null;
            var rowCount = 0;
            int grafikSatir = 0, grafikSatir3 = 0, grafikSatir3Uzeri = 0;
            try
            {
                // The rows are filled again here; the constructor's copy was used only to build
                // _grafikList.
                vwGrafikCelikTableAdapter.Fill(dsGrafik.vwGrafikCelik, _raporNo);

                _subReport = new RptSubCelikNumuneBilgisi();
                subDetayBilgi.ReportSource = _subReport;
                _subReport.ShowForReport(_raporNo);

                #region Chartları Footerdan Çıkarttık
                // Every footer control except chart1 is removed, including copies from an earlier
                // run, so that AddChart can add copies with the same names again.
                kontroller = GroupFooter2.Controls.Cast<XRControl>().Where(t =>
                {
                    try
                    {
                        return t.Name != chart1.Name;
                    }
                    catch (Exception exception)
                    {
                        ErrorReporter.LogError(exception, this, t);
                        throw;
                    }
                }).ToList();
                kontroller.ForEach(t =>
                {
                    try
                    {
                        GroupFooter2.Controls.Remove(t);
                    }
                    catch (Exception exception)
                    {
                        ErrorReporter.LogError(exception, this, t);
                        throw;
                    }
                });
                #endregion

                GroupFooter2.Height = 0;

                rowCount = dsGrafik.vwGrafikCelik.Rows.Count;
                // From 10 to 29 rows the chart footer starts on a new page; at 9 or fewer rows, or
                // more than 29, it does not.
                if (rowCount > 9 && rowCount <= 29)
                    GroupFooter2.PageBreak = PageBreak.BeforeBand;
                else
                    GroupFooter2.PageBreak = PageBreak.None;

                // Example with 33 rows: ceil(33/3) gives 11 charts, 11 % 3 is 2, and 11 - 2 + 1
                // gives chart10 as the first chart of the last grid row, which holds charts 10 and
                // 11. With 27 rows the result is 9 charts, remainder 0, and 9 - 3 + 1 gives
                // chart7.
                grafikSatir = Convert.ToInt32(Math.Ceiling(rowCount / 3d));
                grafikSatir3 = grafikSatir % 3;
                grafikSatir3Uzeri = grafikSatir - (grafikSatir3 == 0 ? 3 : grafikSatir3) + 1;
                if (ReportSettings.IsDesignMode)
                {
                    // The designer gets chart2 to chart6, and with 0 as the last-row chart no
                    // chart is ever moved down.
                    AddChart(6, 0, 0);
                }
                else
                {
                    AddChart(grafikSatir, grafikSatir3Uzeri, rowCount);
                }
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e, kontroller, rowCount, grafikSatir, grafikSatir3, grafikSatir3Uzeri);
                throw;
            }
        }

        private void xrTableCell32_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            try
            {
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e);
                throw;
            }
        }

        private void xrTableCell32_BeforePrint(object sender, PrintEventArgs e)
        {
            XRTableCell cell = null;
            string test = null;
            var rapor = 0;
            try
            {
                cell = sender as XRTableCell;
                if (cell != null)
                {
                    // The suffix is appended only when the first column is not empty and the
                    // cell's text equals the second column's value as an integer in invariant
                    // culture.
                    test = GetCurrentColumnValue(ResourceStrings.GetMessage(4722)).ToStr();
                    rapor = GetCurrentColumnValue(ResourceStrings.GetMessage(4495)).ToInt();
                    if (!string.IsNullOrEmpty(test))
                    {
                        if (cell.Text == rapor.ToString(CultureInfo.InvariantCulture))
                        {
                            cell.Text = cell.Text + ResourceStrings.GetMessage(43522);
                        }
                    }
                }
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e, cell, test, rapor);
                throw;
            }
        }

        private void xrLabel3_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            XRLabel label = null;
            DataRow dataRow = null;
            try
            {
                label = sender as XRLabel;
                if (label != null)
                {
                    // The label uses the first row of the whole table whose column is not empty;
                    // when there is none, the label is left unchanged.
                    dataRow = dsGrafik.vwGrafikCelik.Rows.Cast<DataRow>()
                                  .FirstOrDefault(detayRow =>
                                  {
                                      try
                                      {
                                          return !string.IsNullOrEmpty(detayRow[ResourceStrings.GetMessage(4722)].ToStr());
                                      }
                                      catch (Exception exception)
                                      {
                                          ErrorReporter.LogError(exception, detayRow);
                                          throw;
                                      }
                                  });
                    if (dataRow != null)
                    {
                        label.Text = ResourceStrings.GetMessage(43525) + dataRow[ResourceStrings.GetMessage(4722)].ToStr();
                    }
                }
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e, label, dataRow);
                throw;
            }
        }

        private void pbxLogo_PrintOnPage(object sender, DevExpress.XtraReports.UI.PrintOnPageEventArgs e)
        {
            string path = null;
            try
            {
                // The path is a resource-string prefix followed by the configured logo file name,
                // and the logo is hidden when that file does not exist.
                path = ResourceStrings.GetMessage(36922) + ReportSettings.LogoFileName;
                if (File.Exists(path))
                {
                    pbxLogo.ImageUrl = path;
                }
                else
                {
                    pbxLogo.Visible = false;
                }
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e, path);
                throw;
            }

        }

        public override void ApplyAfterLayoutLoaded()
        {
            try
            {
                if (ReportSettings.IsDesignMode)
                {
                    // In the designer the binding is removed so that the cell shows fixed sample
                    // text instead of data.
                    xrTableCell11.DataBindings.Clear();
                    xrTableCell11.Text = "ÖRNEK YAPI A.Ş";
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }

        public override void ResetIndexes()
        {
            try
            {
                // A second run starts again at the first row, with dotted separators.
                _currentRowIndex = 0;
                xrLine2.LineStyle = DashStyle.Dot;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }

        private void barCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                CreateBarCode(barCode);
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, sender, e);
                throw;
            }
        }


        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            try
            {
                // Designer components are disposed only on an explicit dispose, and base.Dispose
                // runs in both cases.
                if (disposing)
                {
                    if (components != null)
                    {
                        components.Dispose();
                    }
                }
                base.Dispose(disposing);
            }
            catch (Exception exception)
            {
                ErrorReporter.LogError(exception, this, disposing);
                throw;
            }
        }
    }
}
