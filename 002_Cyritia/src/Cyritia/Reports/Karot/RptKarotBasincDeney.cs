using System;
using System.Drawing.Printing;
using System.Globalization;
using System.Linq;
using DevExpress.XtraCharts;
using DevExpress.XtraReports.UI;
using BllHelper;
using CommonUtilities;
using Helpers;
using Cyritia.Graphs.ExtensionMethods;
using Cyritia.LabYazilim;
using Cyritia.ReportHelpers;
using Cyritia.Reports.Common.Interfaces;
using Cyritia.Reports.Common.Repositories;
using Cyritia.Utilities;
using Cyritia.YardimciClasslar;
using ExtensionMethods;
using LogHelper;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeney : BaseReport
    {
        #region Methods

        #region Event Methods

        private void pageBreak_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // Suppressed by default, so only the pages matched below get a break.
                e.Cancel = true;
                {
                    // The break prints only on page 6 and then every twelfth page after it, such
                    // as 18 (18-6=12) and 30. Page 12 fails the PageNo > 12 test, and (12-6)%12 is
                    // 6 anyway.
                    if (PageNo == 6 || (PageNo > 12 && ((PageNo - 6)%12 == 0)))
                        e.Cancel = false;
                }
            }
            catch (Exception ex)
            {
                // The error is logged with its context and then rethrown, so printing still fails.
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void chart3_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                // On pages 1 to 6 this chart prints only with admin authority. From page 7 on, the
                // print is never cancelled here.
                if (PageNo <= 6)
                    e.Cancel = !ReportSettings.HasAdminAuthority;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void chart1_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            ChartPageData grafik = null;
            try
            {
                var chart = sender as XRChart;
                if (chart != null)
                {
                    // Matches by reference to the chart instance. SingleOrDefault throws if two
                    // entries point at the same chart.
                    grafik = _grafikList.SingleOrDefault(x => (object)x.Grafik == chart);
                    if (grafik != null)
                    {
                        _chartHelper.BuildSwiftPlotChart(ref chart, grafik);
                    }
                    else
                    {
                        if (ReportSettings.HasAdminAuthority)
                        {
                            // With no page data, an admin still gets an unnamed SwiftPlot series.
                            // Other users get the chart unchanged.
                            chart.Series.Add("", ViewType.SwiftPlot);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, grafik);
                throw;
            }
        }

        private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = null;
            XRTableCell cell = null;
            try
            {
                // Convert.ToString gives an empty string for a null column value, so the Replace
                // below does not throw.
                text = Convert.ToString(GetCurrentColumnValue(ResourceStrings.GetMessage(3831)));
                cell = sender as XRTableCell;
                if (cell != null)
                    cell.Text = text.Replace(ResourceStrings.GetMessage(36370),
                        Environment.NewLine);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, text, cell);
                throw;
            }
        }

        private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            XRLabel lbl = null;
            try
            {
                lbl = sender as XRLabel;
                if (lbl != null)
                    lbl.Text = lbl.Text.Replace(ResourceStrings.GetMessage(36375), e.PageCount
                        .ToString(CultureInfo.CurrentCulture));
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, lbl);
                throw;
            }
        }

        private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string text = null;
            XRTableCell cell = null;
            try
            {
                text = Convert.ToString(GetCurrentColumnValue(ResourceStrings.GetMessage(4255)));
                cell = sender as XRTableCell;
                if (cell != null)
                    cell.Text = text.Replace(ResourceStrings.GetMessage(36370),
                        Environment.NewLine);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, text, cell);
                throw;
            }
        }

        #endregion Event Methods

        #region DataEvents

        public override void ResetIndexes()
        {
            try
            {
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }


        private void qrCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                this.SetBarcodeText(qrCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        private void pbxLogo_PrintOnPage(object sender, PrintOnPageEventArgs e)
        {
            string fileName = null;
            try
            {
                // The logo path is read per unit code of the current user.
                fileName = ConfigHelper.GetAdminSetting("LogoPath", GlobalSettings.CurrentUser.BirimKodu);
                if (FileHelper.CheckFileExist(fileName))
                {
                    pbxLogo.ShowImageFromFile(fileName);
                }
                else
                {
                    // A missing file hides the picture box rather than leaving an empty frame.
                    pbxLogo.Visible = false;
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, fileName);
                throw;
            }
        }

        public override void ApplyAfterLayoutLoaded()
        {
            try
            {
                if (ReportSettings.HasAdminAuthority)
                {
                    // Bindings are cleared first so the bound value does not overwrite the fixed
                    // text.
                    xrTableCell11.DataBindings.Clear();
                    xrTableCell11.Text = "Karot ID: ";
                }
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this);
                throw;
            }
        }


        private void RptKarotBasincDeney_DataSourceDemanded(object sender, EventArgs e)
        {
            RptTestCekiciDeney ds = null;
            try
            {
                ds = new RptTestCekiciDeney(_raporNo);
                // The source is assigned before the check because RowCount is read through
                // ReportSource.
                subTestCekici.ReportSource = ds;
                // Admins never see the tensile subreport, and it is also hidden when it has no
                // rows.
                if (ReportSettings.HasAdminAuthority || subTestCekici.ReportSource.RowCount == 0)
                {
                    subTestCekici.Visible = false;
                    return;
                }
                // The document is built only when the subreport stays visible.
                subTestCekici.ReportSource.CreateDocument();
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, ds);
                throw;
            }
        }

        private void barCode_BeforePrint(object sender, PrintEventArgs e)
        {
            try
            {
                this.SetBarcode39ExportText(barCode);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e);
                throw;
            }
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (components != null))
                {
                    components.Dispose();
                }
                base.Dispose(disposing);
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, disposing);
                throw;
            }
        }

        #endregion DataEvents

        #endregion Methods
    }
}
