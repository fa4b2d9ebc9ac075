/*
 * Partial DevExpress report class: when data is demanded, it loads vwGrafik and footnote rows,
 * filters the view by _gun, sets the Fck cells through FckAyarla and creates the RptSubOrtalama
 * subreport. Print-time handlers then set page breaks, chart visibility, chart contents, cell
 * texts, the page count, the logo and the QR and bar codes. FckAyarla needs the _gun row filter
 * already set, because it saves that filter and restores it. ResetIndexes uses the subreport
 * created in the data-source handler. Every member logs its locals through ErrorReporter and
 * rethrows with `throw;`, which keeps the original stack trace.
 */
using System;
using System.Data;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;

namespace Cyritia.Reports.Beton
{
    public partial class RptBetonBasincDeney : BaseReport
    {
        /// <summary>
        /// Sets the visibility of the four Fck cells. It counts the distinct values of one column
        /// in a temporarily filtered copy of vwGrafik. A count of 1 hides the cells, and so does a
        /// _gun other than the resource value. Counts of 0 and 2 to 4 leave them visible with their
        /// bound text. A count above 4 also gives the cells fixed text.
        /// </summary>
        private void FckAyarla()
        {
            // The locals are declared before the try so that the catch can pass their current
            // values to ErrorReporter.
            var rowFilter = default(string);
            var t = default(DataTable);
            var count = default(int);
            try
            {
                // If this check fails, the method returns before touching the view filter.
                if (!_gun.Equals(ResourceStrings.GetMessage(36222)))
                {
                    cellFck1Baslik.Visible = false;
                    cellFck1.Visible = false;
                    cellFck3Baslik.Visible = false;
                    cellFck3.Visible = false;
                    return;
                }

                // Saves the current filter, applies a different filter only long enough to copy
                // the matching rows into t, then restores the saved filter. Without the restore,
                // every control bound to the view would print only the temporary subset.
                rowFilter = dsGrafik.vwGrafik.DefaultView.RowFilter;
                dsGrafik.vwGrafik.DefaultView.RowFilter = ResourceStrings.GetMessage(36227);
                t = dsGrafik.vwGrafik.DefaultView.ToTable();
                dsGrafik.vwGrafik.DefaultView.RowFilter = rowFilter;
                // Distinct on boxed column values compares them with Equals, so equal numbers
                // count once, and DBNull counts as a single value.
                count = t.AsEnumerable().Select(o =>
                {
                    try
                    {
                        return o[ResourceStrings.GetMessage(3875)];
                    }
                    catch (Exception e)
                    {
                        ErrorReporter.LogError(e, o);
                        throw;
                    }
                }).Distinct().Count();
                // The cells are made visible before the count checks, so a second call restores
                // cells that an earlier call hid.
                cellFck1Baslik.Visible = true;
                cellFck1.Visible = true;
                cellFck3Baslik.Visible = true;
                cellFck3.Visible = true;
                if (count == 1)
                {
                    cellFck1Baslik.Visible = false;
                    cellFck1.Visible = false;
                    cellFck3Baslik.Visible = false;
                    cellFck3.Visible = false;
                    return;
                }

                // For example, 5 distinct values reach this branch, while 4 keep the bound cell
                // text.
                if (count > 4)
                {
                    cellFck1Baslik.Text = ResourceStrings.GetMessage(36256) + Environment.NewLine;
                    // The bindings are cleared so the fixed Text set below is not overwritten by
                    // the data binding at print time.
                    cellFck1.DataBindings.Clear();
                    // Row 0 always exists here because a count above 4 needs rows. If that row's
                    // value is 7, the cell shows "8".
                    var f = ConvertHelper.ToInt(t.Rows[0][ResourceStrings.GetMessage(3809)]) + 1;
                    cellFck1.Text = f.ToString(CultureInfo.InvariantCulture);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, rowFilter, t, count);
                throw;
            }
        }

        /// <summary>
        /// True as soon as _grafikList holds at least one chart page entry.
        /// </summary>
        public override bool GrafikVar
        {
            get
            {
                try
                {
                    return _grafikList.Count > 0;
                }
                catch (Exception e)
                {
                    ErrorReporter.LogError(e, this);
                    throw;
                }
            }
        }

        /// <summary>
        /// Runs after the layout is loaded. It sets a default caption, then swaps it when the first
        /// unfiltered vwGrafik row has fewer than 30 samples. In design mode it replaces a bound
        /// cell with fixed text.
        /// </summary>
        public override void ApplyAfterLayoutLoaded()
        {
            var row = (DsGrafik.vwGrafikRow) default;
            try
            {
                xrTableCell81.Text = ResourceStrings.GetMessage(36287);
                if (dsGrafik.vwGrafik.Rows.Count > 0)
                {
                    // The `as` cast gives null for a row that is not a typed vwGrafikRow, and such
                    // a row keeps the default caption.
                    row = dsGrafik.vwGrafik.Rows[0] as DsGrafik.vwGrafikRow;
                    if (row != null)
                    {
                        // For example, NumuneAdet 29 selects the alternate caption, while 30 keeps
                        // the default.
                        if (row.NumuneAdet < 30)
                        {
                            xrTableCell81.Text = ResourceStrings.GetMessage(36308);
                        }
                    }
                }

                if (ReportSettings.IsDesignMode)
                {
                    xrTableCell11.DataBindings.Clear();
                    xrTableCell11.Text = ResourceStrings.GetMessage(36329);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, row);
                throw;
            }
        }

        /// <summary>
        /// A break is cancelled unless it falls on row index 6, or on an index above 12 that is 6
        /// more than a multiple of 12. That gives breaks at 6, 18, 30 and so on: six rows on the
        /// first page and twelve on each later page.
        /// </summary>
        private void pageBreak_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                e.Cancel = true;
                if (CurrentRowIndex == 6)
                {
                    e.Cancel = false;
                    return;
                }

                if (CurrentRowIndex > 12)
                {
                    if ((CurrentRowIndex - 6)%12 == 0)
                    {
                        e.Cancel = false;
                    }
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        /// <summary>
        /// At runtime chart3 is suppressed for row indexes up to 6, and in design mode it always
        /// prints. For later rows Cancel is left as it was.
        /// </summary>
        private void chart3_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                if (CurrentRowIndex <= 6)
                {
                    e.Cancel = !ReportSettings.IsDesignMode;
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        /// <summary>
        /// Fills chart1 from the _grafikList entry that matches both this page index and this
        /// chart's name. In design mode, when no entry matches, it adds an empty SwiftPlot series
        /// so the chart still has a series to draw.
        /// </summary>
        private void chart1_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            var q = default(ChartPageData);
            var d = default(string);
            var num = default(int);
            try
            {
                var chart = sender as XRChart;
                if (chart != null)
                {
                    // SingleOrDefault throws if two entries share this page and chart name.
                    q = _grafikList.SingleOrDefault(m =>
                        m.PageIndex == e.PageIndex && m.ChartName == chart.Name);
                    if (q != null)
                    {
                        // The name on the list entry itself is changed. The text from the first
                        // character after the start of the separator match onward is kept and a
                        // suffix is added. IndexOf returns -1 when the separator is absent, so
                        // Substring(0) keeps the whole name.
                        if (_dosyaProgram == 6)
                        {
                            d = q.Name;
                            num = d.IndexOf(ResourceStrings.GetMessage(43497), StringComparison.Ordinal);
                            q.Name =
                                d.Substring(num + 1) + ResourceStrings.GetMessage(43500);
                        }

                        // The chart is passed by ref, so the helper can replace the instance as
                        // well as configure it.
                        _chartHelper.BuildSwiftPlotChart(ref chart, q);
                        return;
                    }

                    if (ReportSettings.IsDesignMode)
                    {
                        chart.Series.Add("", ViewType.SwiftPlot);
                    }
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, q, d, num);
                throw;
            }
        }

        /// <summary>
        /// Shows the current row's column value with every resource marker turned into a line
        /// break, so a stored single-line value prints on several lines.
        /// </summary>
        private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            var num = default(string);
            var cell = default(XRTableCell);
            try
            {
                num = ConvertHelper.ToStr(GetCurrentColumnValue(ResourceStrings.GetMessage(3831)));
                cell = sender as XRTableCell;
                if (cell != null)
                {
                    cell.Text = num.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, num, cell);
                throw;
            }
        }

        /// <summary>
        /// Puts the total page count into the label text wherever the placeholder appears. Text
        /// without the placeholder stays unchanged.
        /// </summary>
        private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            var label = default(XRLabel);
            try
            {
                label = sender as XRLabel;
                if (label != null)
                {
                    var oldPgNo = label.Text;
                    var placeholder = ResourceStrings.GetMessage(36375);
                    int pageCount = e.PageCount;
                    label.Text = oldPgNo.Replace(placeholder, pageCount.ToString(CultureInfo.InvariantCulture));
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, label);
                throw;
            }
        }

        /// <summary>
        /// Works like the xrTableCell50 handler but reads a different column.
        /// </summary>
        private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            var num = default(string);
            var cell = default(XRTableCell);
            try
            {
                num = ConvertHelper.ToStr(GetCurrentColumnValue(ResourceStrings.GetMessage(4255)));
                cell = sender as XRTableCell;
                if (cell != null)
                {
                    cell.Text = num.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, num, cell);
                throw;
            }
        }

        /// <summary>
        /// Delegates to the subreport, which exists only after the data-source handler has run.
        /// </summary>
        public override void ResetIndexes()
        {
            try
            {
                _rptSubOrtalama.ResetIndexes();
            }
            catch (Exception e)
            {
                ErrorReporter.LogError(e, this);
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

        /// <summary>
        /// At runtime it fills the footnotes and vwGrafik for _raporNo, then filters the view by
        /// _gun before calling FckAyarla. For one company code it also rewrites a column in every
        /// row using an external chart table. In design mode both tables are filled from fixed
        /// keys. Both paths create a new subreport and pass it _gun and _raporNo.
        /// </summary>
        private void RptBetonBasincDeney_DataSourceDemanded(object sender, EventArgs e)
        {
            var chartData = default(ChartDataHolder);
            var firstRow = default(DataRow);
            var dt = default(DataTable);
            var num = default(int);
            var appendTo = default(string);
            var dataRow = default(DataRow);
            try
            {
                if (!ReportSettings.IsDesignMode)
                {
                    _raporDipNotTableAdapter.Fill(dsGrafik.vwRaporDipNot,
                        _raporNo, 1);
                    vwGrafikTableAdapter.Fill(dsGrafik.vwGrafik, _raporNo);
                    // The filter is built by appending _gun as text, so whatever _gun contains
                    // becomes part of the filter expression.
                    dsGrafik.vwGrafik.DefaultView.RowFilter = ResourceStrings.GetMessage(36400) + _gun;
                    FckAyarla();
                    if (string.Equals(ReportSettings.Company.Code, ResourceStrings.GetMessage(36437)) && dsGrafik.vwGrafik.Rows.Count > 0)
                    {
                        chartData = new ChartDataHolder();
                        firstRow = dsGrafik.vwGrafik.Rows[0];
                        chartData.TableAdi = ResourceStrings.GetMessage(58042) + firstRow[ResourceStrings.GetMessage(123)];
                        dt = chartData.GetTable();
                        // A null or empty table stops the report, and the holder's table name is
                        // carried into the exception.
                        if (dt == null || chartData.IsEmpty)
                        {
                            throw new Exception(
                                ResourceStrings.GetMessage(36820) +
                                chartData.Baslik);
                        }

                        num = dt.Rows.Count;
                        if (num > 0)
                        {
                            // The formatted value is built once from the first row's original
                            // value, so every row, the first included, gets the same text.
                            appendTo = string.Format(ResourceStrings.GetMessage(36853),
                                dt.Rows[0][ResourceStrings.GetMessage(123)],
                                firstRow[ResourceStrings.GetMessage(3328)]);
                            foreach (DataRow row in dsGrafik.vwGrafik.Rows)
                            {
                                dataRow = row;
                                dataRow[ResourceStrings.GetMessage(3328)] = appendTo;
                            }

                            xrTableCell36.Text = ResourceStrings.GetMessage(36872);
                        }
                    }
                }
                else
                {
                    vwGrafikTableAdapter.Fill(dsGrafik.vwGrafik, ResourceStrings.GetMessage(36915));
                    _raporDipNotTableAdapter.FillBy(dsGrafik.vwRaporDipNot, ReportSettings.Company.Id.ToString());
                }

                // A new subreport instance is created on every data request, so its index state
                // starts fresh each time.
                _rptSubOrtalama = new RptSubOrtalama();
                subOrtalama.ReportSource = _rptSubOrtalama;
                _rptSubOrtalama.Gun = _gun;
                _rptSubOrtalama.RaporNo = _raporNo;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, chartData, firstRow, dt, num, appendTo, dataRow);
                throw;
            }
        }

        /// <summary>
        /// Shows the logo from a resource prefix plus the configured file name. If that file does
        /// not exist, the picture box is hidden.
        /// </summary>
        private void pbxLogo_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            var file = default(string);
            try
            {
                file = ResourceStrings.GetMessage(36922) + ReportSettings.LogoFileName;
                if (File.Exists(file))
                {
                    pbxLogo.ImageUrl = file;
                    return;
                }

                pbxLogo.Visible = false;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, file);
                throw;
            }
        }

        /// <summary>
        /// Blanks any cell text that ObjectToDecimal turns into 0, so zero values print as empty
        /// cells.
        /// </summary>
        private void xrTableCell47_TextChanged(object sender, EventArgs e)
        {
            var xrTableCell = default(XRTableCell);
            try
            {
                xrTableCell = sender as XRTableCell;
                if (xrTableCell != null)
                {
                    if (ConvertHelper.ObjectToDecimal(xrTableCell.Text) == 0)
                    {
                        xrTableCell.Text = string.Empty;
                    }
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, xrTableCell);
                throw;
            }
        }

        /// <summary>
        /// Builds the bar code for the barCode control just before it prints, in the same way as
        /// the QR code handler.
        /// </summary>
        private void barCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                CreateBarCode(barCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }
    }
}
