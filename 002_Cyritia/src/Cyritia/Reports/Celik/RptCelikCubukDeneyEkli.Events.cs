using System;
using System.Data;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using DevExpress.XtraReports.UI;
using Helpers;

namespace Cyritia.Reports.Celik
{
	/// <summary>
	/// Çelik Çubuk deney raporu ekli raporu
	/// </summary>
	public partial class RptCelikCubukDeneyEkli
		: BaseReport
	{
		/// <summary>
		/// Boyut bilgileri hücresi çizilmeden önce
		/// </summary>
		private void xrTableCell32_BeforePrint(object sender, PrintEventArgs e)
		{
			var tableCell = sender as XRTableCell;
			if (tableCell != null)
			{
				var isUzunlukHatasi = Convert.ToString(GetCurrentColumnValue(ResourceStrings.GetMessage(4722)));
				var uzunluk = Convert.ToInt32(GetCurrentColumnValue(ResourceStrings.GetMessage(4495)));

				// Append only when this row has a non-empty value in that column and the cell
				// still shows the length as a plain invariant integer, so other cell contents keep
				// their text.
				if (!string.IsNullOrEmpty(isUzunlukHatasi)
					&& (tableCell.Text == uzunluk.ToString(CultureInfo.InvariantCulture)))
				{
					tableCell.Text = tableCell.Text + ResourceStrings.GetMessage(43522);
				}
			}
		}

		/// <summary>
		/// Etiket sayfaya yazılırken
		/// </summary>
		private void xrLabel3_PrintOnPage(object sender, PrintOnPageEventArgs e)
		{
			var label = sender as XRLabel;
			if (label != null)
			{
				// Only the first row of the steel table with a non-empty value is used; if none
				// exists, the label keeps its designed text.
				var data = dsGrafik.vwGrafikCelik.Rows.Cast<DataRow>().FirstOrDefault(t =>
					!string.IsNullOrEmpty(Convert.ToString(t[ResourceStrings.GetMessage(4722)])));

				if (data != null)
				{
					label.Text = ResourceStrings.GetMessage(43525) + Convert.ToString(data[ResourceStrings.GetMessage(4722)]);
				}
			}
		}

		/// <summary>
		/// Logo yazılırken
		/// </summary>
		private void pbxLogo_PrintOnPage(object sender, PrintOnPageEventArgs e)
		{
			var filePath = Path.Combine(ResourceStrings.GetMessage(36922), ReportSettings.LogoFileName);

			if (File.Exists(filePath))
			{
				pbxLogo.ImageUrl = filePath;
				return;
			}

			// With no logo file on disk, the picture box is hidden.
			this.pbxLogo.Visible = false;
		}

		#region ApplyAfterLayoutLoaded

		public override void ApplyAfterLayoutLoaded()
		{
			if (ReportSettings.UseCustomHeader)
			{
				// Child controls are removed first so the cell shows only the replacement text.
				xrTableCell11.Controls.Clear();
				xrTableCell11.Text = ResourceStrings.GetMessage(36329);
			}
		}
		#endregion

		/// <summary>
		/// Dispose
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}

			base.Dispose(disposing);
		}

		/// <summary>
		/// Raporun barkodu önceden
		/// </summary>
		private void barCode_BeforePrint(object sender, PrintEventArgs e)
		{
			CreateBarCode(barCode);
		}
	}
}
