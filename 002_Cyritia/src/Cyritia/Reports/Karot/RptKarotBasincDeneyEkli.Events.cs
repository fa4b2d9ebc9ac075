namespace Cyritia.Reports.Karot
{
    using System;
    using DevExpress.XtraReports.UI;
    using Helpers;

    public partial class RptKarotBasincDeneyEkli : BaseReport
    {
        private void RptKarotBasincDeneyEkli_DataSourceDemanded(object sender, EventArgs e)
        {
            RptTestCekiciDeney deney = null;
            try
            {
                deney = new RptTestCekiciDeney(_raporNo);
                subTestCekici.ReportSource = deney;
                if (subTestCekici.ReportSource.RowCount == 0)
                {
                    subTestCekici.Visible = false;
                    return;
                }
                subTestCekici.ReportSource.CreateDocument();
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, sender, e, deney);

                throw;
            }
        }

        private void barCode_BeforePrint(object sender, System.Drawing.Printing.PrintEventArgs e)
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

        #region Dispose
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
        #endregion
    }
}
