/*
 * Serves as a base for the XtraReport subclasses. It holds two plain properties, offers no-op
 * virtual hooks for derived reports to override, and gives helpers that show or hide the QR code,
 * barcode and detail bands. The QR code and barcode follow the flags in ReportSettings.Current.
 */
using DevExpress.XtraPrinting.BarCode;
using DevExpress.XtraReports.UI;
using Helpers;
using System;
using System.Linq;

namespace Cyritia.Reports
{
    public partial class BaseReport : XtraReport
    {
        #region Globals

        private bool _dipNotVar;
        private string _Hata;
        #endregion
        public BaseReport()
        {
            InitializeComponent();
        }

        #region Properties

        public bool DipNotVar
        {
            get => _dipNotVar;
            set => _dipNotVar = value;
        }

        public string Hata
        {
            get => _Hata;
            set => _Hata = value;
        }

        /// <summary>
        /// Empty hook; derived reports may override it.
        /// </summary>
        public virtual void ResetIndexes()
        {
        }


        protected void CreateQrCode(XRBarCode qrCode)
        {
            if (ReportSettings.Current.PrintQrCode)
            {
                // The format string gets the machine name's first character, with one resource
                // substring swapped for another, and the current time.
                String text = ResourceStrings.GetMessage(36080);
                text = String.Format(text,
                    Environment.MachineName.Substring(0, 1).Replace(ResourceStrings.GetMessage(36165), ResourceStrings.GetMessage(36168)),
                    DateTime.Now);

                qrCode.Text = text;
                // The QR code stays visible only on this branch.
                return;
            }
            qrCode.Visible = false;
        }

         protected void CreateBarCode(XRBarCode barCode)
        {
            if (!ReportSettings.Current.PrintBarCode)
            {
                barCode.DataBindings.Clear();
                barCode.Text = string.Empty;
                barCode.Visible = false;

                // The band and table are looked up by resource-string names; the as-cast leaves
                // tablo null when the control is not a table, and the layout change is then
                // skipped.
                Band band = this.Bands[ResourceStrings.GetMessage(36171)];
                XRTable tablo = band.Controls[ResourceStrings.GetMessage(36196)] as XRTable;

                if (null != tablo)
                {
                    // Each call removes another first cell of row 0 and adds 178 more to the last
                    // cell of row 1, so call it once per layout.
                    tablo.Rows[0].Cells.Remove(tablo.Rows[0].Cells[0]);
                    XRTableCell hucre = tablo.Rows[1].Cells[tablo.Rows[1].Cells.Count - 1];
                    hucre.Width = hucre.Width + 178;
                }
            }
        }


        /// <summary>Shows or hides the detail rows; the reports show them once their checks have passed.</summary>
        protected void SetDetailVisible(bool visible)
        {
            foreach (DetailBand detail in Bands.OfType<DetailBand>())
            {
                detail.Visible = visible;
            }
        }

        public virtual void ApplyAfterLayoutLoaded()
        {
        }

        /// <summary>
        /// Defaults to false unless a derived report overrides it.
        /// </summary>
        public virtual bool GrafikVar
        {
            get { return false; }
        }

        #endregion
   
        #region Report Custom Code

        /// <summary>
        /// The designer container is released only when disposing is true; the base class is
        /// disposed on both paths.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            { 
                if (components != null)
                    components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion
    }
}
