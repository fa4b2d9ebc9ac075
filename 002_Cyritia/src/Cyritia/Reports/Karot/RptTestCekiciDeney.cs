/*
 * Builds a printable A4 report from the vwGrafikTestCekici view for one report number. It has a
 * per-row detail table, repeating headers, a barcode and a QR code. The constructor fills the
 * typed DsGrafik data set through table adapters, may replace the designer layout with one stored
 * as bytes in the first vwRaporDipNot row, and then creates the document; DataSourceDemanded
 * refills the same tables when the document is rebuilt. ReportSettings.IsCustomerCalleno decides
 * which tables are filled and whether the QR generator is replaced. Print-time handlers adjust
 * text and line styles row by row, sharing the row counter and page count kept in fields, and most
 * members log any exception through ErrorReporter before rethrowing it.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Globalization;
using DevExpress.XtraPrinting.BarCode;
using DevExpress.XtraReports.UI;
using Helpers;
using Cyritia.DataSets;
using DsGrafikTableAdapters = Cyritia.DataSets.DsGrafikTableAdapters;

namespace Cyritia.Reports.Karot
{
 public class RptTestCekiciDeney : BaseReport
 {
  /// <summary>
  /// Kept so DataSourceDemanded can refill the view for the same report number after construction.
  /// </summary>
  private readonly string _raporNo;
  /// <summary>
  /// Counts calls to xrLine2_PrintOnPage across the whole document; it starts at 0 and only ever
  /// increases.
  /// </summary>
  private int _currentRowIndex;
  private System.ComponentModel.IContainer components;
  private DevExpress.XtraReports.UI.DetailBand Detail;
  private DevExpress.XtraReports.UI.TopMarginBand TopMargin;
  private DevExpress.XtraReports.UI.BottomMarginBand BottomMargin;
  private DevExpress.XtraReports.UI.GroupHeaderBand GroupHeader1;
  private DevExpress.XtraReports.UI.XRTable xrTable1;
  private DevExpress.XtraReports.UI.PageHeaderBand PageHeader;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow4;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell13;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow5;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell11;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell10;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow6;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell9;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell14;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow7;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell15;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell16;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow8;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell17;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow9;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell19;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow10;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell22;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell21;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell23;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell20;
  private DevExpress.XtraReports.UI.XRTable xrTable4;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow28;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell74;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow29;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell75;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell76;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell82;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell84;
  private DevExpress.XtraReports.UI.GroupHeaderBand GroupHeader2;
  private DevExpress.XtraReports.UI.FormattingRule frlLastLine;
  private DevExpress.XtraReports.UI.GroupHeaderBand GroupHeader3;
  private DevExpress.XtraReports.UI.XRTable xrTable2;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow12;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow13;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell34;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell35;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell36;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell37;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow14;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell38;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell39;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell40;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell42;
  private DevExpress.XtraReports.UI.XRLabel xrLabel1;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell65;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell44;
  private DevExpress.XtraReports.UI.XRPageInfo xrPageInfo1;
  private DevExpress.XtraReports.UI.XRLine xrLine2;
  private DevExpress.XtraReports.UI.XRTable xrTable7;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow19;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell49;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell51;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow20;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell50;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell52;
  private DevExpress.XtraReports.UI.GroupFooterBand GroupFooter1;
  private DevExpress.XtraReports.UI.XRLabel xrLabel2;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell2;
  private DevExpress.XtraReports.UI.XRBarCode qrCode;
  private DevExpress.XtraReports.UI.XRTable xrTable3;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow22;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell31;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell32;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell68;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell69;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell28;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow1;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell3;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell4;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell5;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell6;
  private DsGrafik dsGrafik;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell7;
  private DevExpress.XtraReports.UI.XRTable xrTable5;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow2;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell1;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow15;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell18;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell27;
  private DsGrafikTableAdapters.vwGrafikTestCekiciTableAdapter vwGrafikTestCekiciTableAdapter;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell53;
  private DevExpress.XtraReports.UI.XRTableRow xrTableRow3;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell8;
  private DevExpress.XtraReports.UI.XRTableCell xrTableCell12;
  private DevExpress.XtraReports.UI.XRBarCode barCode;
  /// <summary>
  /// Stays 0 unless a caller sets PageCount; xrLine2_PrintOnPage reads it to choose which row gets
  /// the solid line.
  /// </summary>
  private int _pageCount;
  /// <summary>
  /// Created at field initialisation, unlike the designer adapter, so it already exists before
  /// InitializeComponent runs.
  /// </summary>
  private readonly DsGrafikTableAdapters.vwRaporDipNotTableAdapter _raporDipNotTableAdapter = new DsGrafikTableAdapters.vwRaporDipNotTableAdapter();

  /// <summary>
  /// Fills the data and builds the document during construction, so the report is ready once the
  /// constructor returns, except on the early return below.
  /// </summary>
  public RptTestCekiciDeney(string raporNo)
  {
   _raporNo = raporNo;
   // Must run before any Fill call, because dsGrafik and vwGrafikTestCekiciTableAdapter are only
   // created inside InitializeComponent.
   InitializeComponent();
   if (!ReportSettings.IsCustomerCalleno)
   {
    // Replaces the designer's fixed Version1 generator with AutoVersion, so the symbol grows to
    // fit longer content. The Calleno path keeps Version1.
    qrCode.Symbology = new QRCodeGenerator();
    ((QRCodeGenerator)qrCode.Symbology).CompactionMode = QRCodeCompactionMode.Byte; //Compact mode.
    ((QRCodeGenerator)qrCode.Symbology).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.Q; //Error correction level.
    ((QRCodeGenerator)qrCode.Symbology).Version = QRCodeVersion.AutoVersion; //Code version. 

    vwGrafikTestCekiciTableAdapter.Fill(dsGrafik.vwGrafikTestCekici, raporNo);

    // With no test rows, no footnote is read and no stored layout is loaded, so the designer
    // layout is rendered over an empty table.
    if (dsGrafik.vwGrafikTestCekici.Rows.Count > 0)
    {
     // DipNotVar records whether any footnote row came back for this report number.
     _raporDipNotTableAdapter.Fill(dsGrafik.vwRaporDipNot, raporNo, 4);
     DipNotVar = dsGrafik.vwRaporDipNot.Rows.Count > 0;
     // A missing footnote stops construction here for users who are not login operators: Hata
     // carries the formatted message and CreateDocument is never reached, so no document is built.
     if (dsGrafik.vwRaporDipNot.Rows.Count == 0 && !ReportSettings.IsLoginOperator)
     {
      Hata = string.Format(ResourceStrings.GetMessage(64176), raporNo, Environment.NewLine);
      return;
     }

     RepxYukle();
    }
   }
   else
   {
    // A null RaporDipNot setting becomes 0 through GetValueOrDefault; this path does not fill
    // vwGrafikTestCekici in the constructor.
    int? dipNotId = ReportSettings.RaporDipNot;
    _raporDipNotTableAdapter.Fill(dsGrafik.vwRaporDipNot, dipNotId.GetValueOrDefault());
    RepxYukle();
   }

   // Runs last so the document is built from the filled tables and from any layout RepxYukle
   // loaded.
   CreateDocument(true);
  }

  /// <summary>
  /// True only for the Calleno customer setting.
  /// </summary>
  public override bool GrafikVar
  {
   get
   {
    try
    {
     return ReportSettings.IsCustomerCalleno;
    }
    catch (Exception ex)
    {
     ErrorReporter.LogError(ex, this);
     throw;
    }
   }
  }


  /// <summary>
  /// Loads a stored report layout from the first vwRaporDipNot row when its file_type is 4 and
  /// file_content holds at least one byte; otherwise the designer layout stays. Only the first row
  /// is read, and an empty table returns at once.
  /// </summary>
  private void RepxYukle()
  {
   Cyritia.DataSets.DsGrafik.vwRaporDipNotRow dipNotRow = default;
   System.IO.Stream stream = default;

   try
   {
    if (dsGrafik.vwRaporDipNot.Rows.Count == 0)
    {
     return;
    }

    dipNotRow = (Cyritia.DataSets.DsGrafik.vwRaporDipNotRow)dsGrafik.vwRaporDipNot.Rows[0];
    if (dipNotRow.file_type == 4)
    {
     if (dipNotRow.file_content != null && (int)dipNotRow.file_content.LongLength > 0)
     {
      stream = new System.IO.MemoryStream();
      try
      {
       stream.Write(dipNotRow.file_content, 0, (int)dipNotRow.file_content.LongLength);
       // Writing leaves the position at the end of the stream, so it is rewound to 0; without
       // this, LoadLayout would start reading at the end and find nothing.
       stream.Seek(0L, System.IO.SeekOrigin.Begin);
       LoadLayout(stream);
      }
      finally
      {
       // The stream is disposed even when LoadLayout throws, and the outer catch still receives it
       // for logging.
       if (stream != null)
       {
        stream.Dispose();
       }
      }

      // A loaded layout replaces the designer's controls and bindings, so overrides such as the
      // Calleno owner text must be applied again after it.
      ApplyAfterLayoutLoaded();
     }
    }
   }
   catch (Exception ex)
   {
    ErrorReporter.LogError(ex, this, dipNotRow, stream);
    throw;
   }
  }

  /// <summary>
  /// Plain wrapper over _pageCount with no check on the value. With the starting value 0, pageCount
  /// - 1 is -1, so every page after the first falls under the row-11 rule in xrLine2_PrintOnPage.
  /// </summary>
  public int PageCount
  {
   get
   {
    try
    {
     return _pageCount;
    }
    catch (Exception ex)
    {
     ErrorReporter.LogError(ex, this);
     throw;
    }
   }

   set
   {
    try
    {
     _pageCount = value;
    }
    catch (Exception ex)
    {
     ErrorReporter.LogError(ex, this, value);
     throw;
    }
   }
  }

  /// <summary>
  /// Draws the separator under a detail row dotted, or solid when that row ends a page. The index
  /// counts rows from the start of the report and is never reset per page, so 5 is the sixth row
  /// overall and 11 the twelfth. A single-page report instead uses the last record on the page.
  /// </summary>
  private void xrLine2_PrintOnPage(object sender, PrintOnPageEventArgs e)
  {
   int pageCount = default;

   try
   {
    // Reset to dotted first because the same line control prints for every row; a solid style set
    // for one row would otherwise carry into the next.
    xrLine2.LineStyle = DashStyle.Dot;
    pageCount = PageCount;

    // Example with PageCount 3 and 20 rows: page 0 turns solid at index 5, page 1 at index 11, and
    // page 2, the last, at index 19, because e.PageCount is above 1 there.
    if (pageCount == 1)
    {
     if (_currentRowIndex == RowCount - 1)
     {
      xrLine2.LineStyle = DashStyle.Solid;
     }
    }
    else if (e.PageIndex == 0)
    {
     if (_currentRowIndex == 5)
     {
      xrLine2.LineStyle = DashStyle.Solid;
     }
    }
    else if (e.PageIndex != pageCount - 1)
    {
     if (_currentRowIndex == 11)
     {
      xrLine2.LineStyle = DashStyle.Solid;
     }
    }
    else if (e.PageCount > 1 && _currentRowIndex == RowCount - 1)
    {
     xrLine2.LineStyle = DashStyle.Solid;
    }

    // Incremented after the checks, so the first row printed is tested as index 0.
    _currentRowIndex++;
   }
   catch (Exception ex)
   {
    ErrorReporter.LogError(ex, this, sender, e, pageCount);
    throw;
   }
  }

  /// <summary>
  /// Shows the bound column value with every occurrence of a resource-string token replaced by a
  /// line break, which the cell's Multiline setting renders. A cell with no data bindings keeps its
  /// existing text.
  /// </summary>
  private void xrTableCell50_PrintOnPage(object sender, PrintOnPageEventArgs e)
  {
   string text = default;
   XRTableCell cell = default;

   try
   {
    text = ConvertHelper.ToStr(GetCurrentColumnValue(ResourceStrings.GetMessage(3831)));
    cell = sender as XRTableCell;

    if (cell != null && cell.DataBindings.Count > 0)
    {
     cell.Text = text.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
    }
   }
   catch (Exception ex)
   {
    ErrorReporter.LogError(ex, this, sender, e, text, cell);
    throw;
   }
  }

  /// <summary>
  /// Replaces a resource-string token in the label text with the total page count from the event
  /// arguments, formatted for the current culture.
  /// </summary>
  private void xrLabel2_PrintOnPage(object sender, PrintOnPageEventArgs e)
  {
   XRLabel lblGrafik = default;

   try
   {
    lblGrafik = sender as XRLabel;

    if (lblGrafik != null)
    {
     lblGrafik.Text = lblGrafik.Text.Replace(ResourceStrings.GetMessage(36375), e.PageCount.ToString(CultureInfo.CurrentCulture));
    }
   }
   catch (Exception ex)
   {
    ErrorReporter.LogError(ex, this, sender, e, lblGrafik);
    throw;
   }
  }

  /// <summary>
  /// Same token-to-line-break replacement as xrTableCell50_PrintOnPage for a different column, but
  /// applied without checking for data bindings.
  /// </summary>
  private void xrTableCell52_PrintOnPage(object sender, PrintOnPageEventArgs e)
  {
   string text = default;
   XRTableCell cell = default;

   try
   {
    text = ConvertHelper.ToStr(GetCurrentColumnValue(ResourceStrings.GetMessage(4255)));
    cell = sender as XRTableCell;

    if (cell != null)
    {
     cell.Text = text.Replace(ResourceStrings.GetMessage(36370), Environment.NewLine);
    }
   }
   catch (Exception ex)
   {
    ErrorReporter.LogError(ex, this, sender, e, text, cell);
    throw;
   }
  }

  /// <summary>
  /// Hands the QR control to CreateQrCode in the base report each time it is about to print, so its
  /// content is set at print time rather than fixed in the designer.
  /// </summary>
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
  /// Only the IsCustomerCalleno setting changes anything here: xrTableCell11 gets fixed resource
  /// text in place of its YapiSahibi binding. RepxYukle calls this after a stored layout is loaded.
  /// </summary>
  public sealed override void ApplyAfterLayoutLoaded()
  {
   try
   {
    if (ReportSettings.IsCustomerCalleno)
    {
     // The binding must be cleared first, or YapiSahibi would overwrite the fixed text at print
     // time.
     xrTableCell11.DataBindings.Clear();
     xrTableCell11.Text = ResourceStrings.GetMessage(36329);
    }
   }
   catch (Exception ex)
   {
    ErrorReporter.LogError(ex, this);
    throw;
   }
  }

  /// <summary>
  /// Runs whenever the document is built again. The adapter clears the table before filling, so a
  /// refill replaces rows instead of appending them. The Calleno path refreshes only the footnote
  /// table.
  /// </summary>
  private void RptTestCekiciDeney_DataSourceDemanded(object sender, EventArgs e)
  {
   try
   {
    // On this path the main view is refilled and the method returns, so the footnote table is not
    // refreshed.
    if (!ReportSettings.IsCustomerCalleno)
    {
     vwGrafikTestCekiciTableAdapter.Fill(dsGrafik.vwGrafikTestCekici, _raporNo);
     return;
    }

    int? dipNotId = ReportSettings.RaporDipNot;
    _raporDipNotTableAdapter.Fill(dsGrafik.vwRaporDipNot, dipNotId.GetValueOrDefault());
   }
   catch (Exception ex)
   {
    ErrorReporter.LogError(ex, this, sender, e);
    throw;
   }
  }

  /// <summary>
  /// Hands the barcode to CreateBarCode in the base report before each print; the designer also
  /// binds its Text to RaporNo with the format STK-{0}.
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

  /// <summary>
  /// Disposes the designer container only on explicit disposal, then always lets the base report
  /// release its own resources.
  /// </summary>
  protected override void Dispose(bool disposing)
  {
   try
   {
    if (disposing && components != null)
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

  /// <summary>
  /// Builds the bands. Detail holds a row of six bound cells plus a separator line, GroupHeader1
  /// and GroupHeader3 repeat on every page, and GroupHeader2 groups by RaporNo. GroupFooter1 prints
  /// at the page bottom with xrTable7, xrLabel2 and the QR code. Widths follow the A4 page: 827
  /// minus the 25 left and 25 right margins leaves 777, the width of the main tables.
  /// ClearBeforeFill on the view adapter makes each refill replace rows.
  /// </summary>
  private void InitializeComponent()
  {
   DevExpress.XtraPrinting.BarCode.Code128Generator code128Generator1 = new DevExpress.XtraPrinting.BarCode.Code128Generator();
   DevExpress.XtraPrinting.BarCode.QRCodeGenerator qrCodeGenerator1 = new DevExpress.XtraPrinting.BarCode.QRCodeGenerator();
   Detail = new DevExpress.XtraReports.UI.DetailBand();
   xrTable3 = new DevExpress.XtraReports.UI.XRTable();
   xrTableRow22 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell31 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell32 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell7 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell68 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell69 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell28 = new DevExpress.XtraReports.UI.XRTableCell();
   xrLine2 = new DevExpress.XtraReports.UI.XRLine();
   frlLastLine = new DevExpress.XtraReports.UI.FormattingRule();
   TopMargin = new DevExpress.XtraReports.UI.TopMarginBand();
   BottomMargin = new DevExpress.XtraReports.UI.BottomMarginBand();
   GroupHeader1 = new DevExpress.XtraReports.UI.GroupHeaderBand();
   xrTable4 = new DevExpress.XtraReports.UI.XRTable();
   xrTableRow28 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell74 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow29 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell75 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell76 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTable5 = new DevExpress.XtraReports.UI.XRTable();
   xrTableRow2 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell1 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow15 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell18 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell27 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell53 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell82 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell84 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTable1 = new DevExpress.XtraReports.UI.XRTable();
   xrTableRow4 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell13 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow5 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell11 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell10 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow6 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell9 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell14 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow3 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell8 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell12 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow7 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell15 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell16 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow8 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell17 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell2 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow1 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell3 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell4 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell5 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell6 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow9 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell19 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow10 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell22 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell21 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell23 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell20 = new DevExpress.XtraReports.UI.XRTableCell();
   PageHeader = new DevExpress.XtraReports.UI.PageHeaderBand();
   xrLabel1 = new DevExpress.XtraReports.UI.XRLabel();
   xrPageInfo1 = new DevExpress.XtraReports.UI.XRPageInfo();
   GroupHeader2 = new DevExpress.XtraReports.UI.GroupHeaderBand();
   xrTable7 = new DevExpress.XtraReports.UI.XRTable();
   xrTableRow19 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell49 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell51 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow20 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell50 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell52 = new DevExpress.XtraReports.UI.XRTableCell();
   GroupHeader3 = new DevExpress.XtraReports.UI.GroupHeaderBand();
   barCode = new DevExpress.XtraReports.UI.XRBarCode();
   xrTable2 = new DevExpress.XtraReports.UI.XRTable();
   xrTableRow12 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell65 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell44 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow13 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell34 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell35 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell36 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell37 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableRow14 = new DevExpress.XtraReports.UI.XRTableRow();
   xrTableCell38 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell39 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell40 = new DevExpress.XtraReports.UI.XRTableCell();
   xrTableCell42 = new DevExpress.XtraReports.UI.XRTableCell();
   GroupFooter1 = new DevExpress.XtraReports.UI.GroupFooterBand();
   xrLabel2 = new DevExpress.XtraReports.UI.XRLabel();
   qrCode = new DevExpress.XtraReports.UI.XRBarCode();
   dsGrafik = new DsGrafik();
   vwGrafikTestCekiciTableAdapter = new DsGrafikTableAdapters.vwGrafikTestCekiciTableAdapter();
   ((System.ComponentModel.ISupportInitialize)xrTable3).BeginInit();
   ((System.ComponentModel.ISupportInitialize)xrTable4).BeginInit();
   ((System.ComponentModel.ISupportInitialize)xrTable5).BeginInit();
   ((System.ComponentModel.ISupportInitialize)xrTable1).BeginInit();
   ((System.ComponentModel.ISupportInitialize)xrTable7).BeginInit();
   ((System.ComponentModel.ISupportInitialize)xrTable2).BeginInit();
   ((System.ComponentModel.ISupportInitialize)dsGrafik).BeginInit();
   ((System.ComponentModel.ISupportInitialize)this).BeginInit();
   // 
   // Detail
   // 
   Detail.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
    xrTable3,
    xrLine2});
   Detail.HeightF = 12.00076F;
   Detail.Name = nameof(Detail);
   Detail.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100F);
   Detail.StylePriority.UseBorders = false;
   Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft;
   // 
   // xrTable3
   // 
   xrTable3.Borders = DevExpress.XtraPrinting.BorderSide.All;
   xrTable3.Font = new System.Drawing.Font("Verdana", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTable3.LocationFloat = new DevExpress.Utils.PointFloat(0F, 0F);
   xrTable3.Name = nameof(xrTable3);
   xrTable3.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100F);
   xrTable3.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
    xrTableRow22});
   xrTable3.SizeF = new System.Drawing.SizeF(776.9991F, 10F);
   xrTable3.StylePriority.UseBorders = false;
   xrTable3.StylePriority.UseFont = false;
   xrTable3.StylePriority.UsePadding = false;
   xrTable3.StylePriority.UseTextAlignment = false;
   xrTable3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft;
   // 
   // xrTableRow22
   // 
   xrTableRow22.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot;
   xrTableRow22.Borders = DevExpress.XtraPrinting.BorderSide.Top | DevExpress.XtraPrinting.BorderSide.Bottom;
   xrTableRow22.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell31,
    xrTableCell32,
    xrTableCell7,
    xrTableCell68,
    xrTableCell69,
    xrTableCell28});
   xrTableRow22.Name = nameof(xrTableRow22);
   xrTableRow22.Padding = new DevExpress.XtraPrinting.PaddingInfo(1, 1, 0, 0, 100F);
   xrTableRow22.StylePriority.UseBorderDashStyle = false;
   xrTableRow22.StylePriority.UseBorders = false;
   xrTableRow22.StylePriority.UseFont = false;
   xrTableRow22.StylePriority.UsePadding = false;
   xrTableRow22.StylePriority.UseTextAlignment = false;
   xrTableRow22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   xrTableRow22.Weight = 2.3999999999999995;
   // 
   // xrTableCell31
   // 
   xrTableCell31.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot;
   xrTableCell31.Borders = DevExpress.XtraPrinting.BorderSide.Left;
   xrTableCell31.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.deneyno")});
   xrTableCell31.Name = nameof(xrTableCell31);
   xrTableCell31.StylePriority.UseBorderDashStyle = false;
   xrTableCell31.StylePriority.UseBorders = false;
   xrTableCell31.Text = "xrTableCell31";
   xrTableCell31.Weight = 0.07722007722007722;
   // 
   // xrTableCell32
   // 
   xrTableCell32.Borders = DevExpress.XtraPrinting.BorderSide.Left | DevExpress.XtraPrinting.BorderSide.Right;
   xrTableCell32.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.BlokKat")});
   xrTableCell32.Name = nameof(xrTableCell32);
   xrTableCell32.StylePriority.UseBorders = false;
   xrTableCell32.StylePriority.UseTextAlignment = false;
   xrTableCell32.Text = "xrTableCell32";
   xrTableCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft;
   xrTableCell32.Weight = 0.8822405459831615;
   // 
   // xrTableCell7
   // 
   xrTableCell7.Borders = DevExpress.XtraPrinting.BorderSide.Right;
   xrTableCell7.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.Aks")});
   xrTableCell7.Name = nameof(xrTableCell7);
   xrTableCell7.StylePriority.UseBorders = false;
   xrTableCell7.StylePriority.UseTextAlignment = false;
   xrTableCell7.Text = "xrTableCell7";
   xrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft;
   xrTableCell7.Weight = 0.8822404645136426;
   // 
   // xrTableCell68
   // 
   xrTableCell68.Borders = DevExpress.XtraPrinting.BorderSide.Right;
   xrTableCell68.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.VurusAcisi")});
   xrTableCell68.Name = nameof(xrTableCell68);
   xrTableCell68.StylePriority.UseBorders = false;
   xrTableCell68.Text = "xrTableCell68";
   xrTableCell68.Weight = 0.3860860373740338;
   // 
   // xrTableCell69
   // 
   xrTableCell69.Borders = DevExpress.XtraPrinting.BorderSide.Right;
   xrTableCell69.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.ROrtalama")});
   xrTableCell69.Name = nameof(xrTableCell69);
   xrTableCell69.StylePriority.UseBorders = false;
   xrTableCell69.Text = "xrTableCell69";
   xrTableCell69.Weight = 0.3861156809043005;
   // 
   // xrTableCell28
   // 
   xrTableCell28.Borders = DevExpress.XtraPrinting.BorderSide.Right;
   xrTableCell28.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.OrtalamaBasincDayanimi")});
   xrTableCell28.Name = nameof(xrTableCell28);
   xrTableCell28.StylePriority.UseBorders = false;
   xrTableCell28.Text = "xrTableCell28";
   xrTableCell28.Weight = 0.38609719400478404;
   // 
   // xrLine2
   // 
   xrLine2.Borders = DevExpress.XtraPrinting.BorderSide.Left | DevExpress.XtraPrinting.BorderSide.Right;
   xrLine2.LineStyle = DashStyle.Dot;
   xrLine2.LocationFloat = new DevExpress.Utils.PointFloat(3.232794E-05F, 10F);
   xrLine2.Name = nameof(xrLine2);
   xrLine2.SizeF = new SizeF(776.9999F, 2.000762F);
   xrLine2.StylePriority.UseBorderDashStyle = false;
   xrLine2.StylePriority.UseBorders = false;
   xrLine2.PrintOnPage += xrLine2_PrintOnPage;
   // 
   // frlLastLine
   // 
   frlLastLine.Condition = "(MasterRowPosition>0) And (IsLastDetail=True)";
   frlLastLine.Formatting.Visible = DevExpress.Utils.DefaultBoolean.True;
   frlLastLine.Name = nameof(frlLastLine);
   // 
   // TopMargin
   // 
   TopMargin.HeightF = 125F;
   TopMargin.Name = nameof(TopMargin);
   TopMargin.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100F);
   TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft;
   // 
   // BottomMargin
   // 
   BottomMargin.HeightF = 25F;
   BottomMargin.Name = nameof(BottomMargin);
   BottomMargin.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100F);
   BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft;
   // 
   // GroupHeader1
   // 
   GroupHeader1.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
    xrTable4});
   GroupHeader1.HeightF = 60F;
   GroupHeader1.Name = nameof(GroupHeader1);
   GroupHeader1.RepeatEveryPage = true;
   // 
   // xrTable4
   // 
   xrTable4.Borders = DevExpress.XtraPrinting.BorderSide.All;
   xrTable4.Font = new System.Drawing.Font("Verdana", 8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTable4.LocationFloat = new DevExpress.Utils.PointFloat(0F, 0F);
   xrTable4.Name = nameof(xrTable4);
   xrTable4.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100F);
   xrTable4.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
    xrTableRow28,
    xrTableRow29});
   xrTable4.SizeF = new System.Drawing.SizeF(777F, 60F);
   xrTable4.StylePriority.UseBorders = false;
   xrTable4.StylePriority.UseFont = false;
   xrTable4.StylePriority.UsePadding = false;
   xrTable4.StylePriority.UseTextAlignment = false;
   xrTable4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft;
   // 
   // xrTableRow28
   // 
   xrTableRow28.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell74});
   xrTableRow28.Name = nameof(xrTableRow28);
   xrTableRow28.StylePriority.UseFont = false;
   xrTableRow28.Weight = 0.5999999999999999;
   // 
   // xrTableCell74
   // 
   xrTableCell74.Name = nameof(xrTableCell74);
   xrTableCell74.StylePriority.UseFont = false;
   xrTableCell74.StylePriority.UseTextAlignment = false;
   xrTableCell74.Text = "CALLENO ARAÇ TEST HATTI";
   xrTableCell74.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   xrTableCell74.Weight = 3D;
   // 
   // xrTableRow29
   // 
   xrTableRow29.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell75,
    xrTableCell76,
    xrTableCell53,
    xrTableCell82,
    xrTableCell84});
   xrTableRow29.Name = nameof(xrTableRow29);
   xrTableRow29.Padding = new DevExpress.XtraPrinting.PaddingInfo(1, 1, 0, 0, 100F);
   xrTableRow29.StylePriority.UseFont = false;
   xrTableRow29.StylePriority.UsePadding = false;
   xrTableRow29.StylePriority.UseTextAlignment = false;
   xrTableRow29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   xrTableRow29.Weight = 1.7999999999999996;
   // 
   // xrTableCell75
   // 
   xrTableCell75.Name = nameof(xrTableCell75);
   xrTableCell75.Text = "İŞ EMRİ NO";
   xrTableCell75.Weight = 0.07722007722007722;
   // 
   // xrTableCell76
   // 
   xrTableCell76.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
    xrTable5});
   xrTableCell76.Name = nameof(xrTableCell76);
   xrTableCell76.Weight = 1.7644788215887595;
   // 
   // xrTable5
   // 
   xrTable5.Borders = DevExpress.XtraPrinting.BorderSide.None;
   xrTable5.LocationFloat = new DevExpress.Utils.PointFloat(0F, 0F);
   xrTable5.Name = nameof(xrTable5);
   xrTable5.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
    xrTableRow2,
    xrTableRow15});
   xrTable5.SizeF = new System.Drawing.SizeF(457F, 45F);
   xrTable5.StylePriority.UseBorders = false;
   // 
   // xrTableRow2
   // 
   xrTableRow2.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell1});
   xrTableRow2.Name = nameof(xrTableRow2);
   xrTableRow2.Weight = 1.2000000000000002;
   // 
   // xrTableCell1
   // 
   xrTableCell1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom;
   xrTableCell1.Name = nameof(xrTableCell1);
   xrTableCell1.StylePriority.UseBorders = false;
   xrTableCell1.Text = "TEST No";
   xrTableCell1.Weight = 2.3435448577680527;
   // 
   // xrTableRow15
   // 
   xrTableRow15.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell18,
    xrTableCell27});
   xrTableRow15.Name = nameof(xrTableRow15);
   xrTableRow15.Weight = 0.6000000000000001;
   // 
   // xrTableCell18
   // 
   xrTableCell18.Name = nameof(xrTableCell18);
   xrTableCell18.Text = ResourceStrings.GetMessage(60267);
   xrTableCell18.Weight = 1.1717724675334782;
   // 
   // xrTableCell27
   // 
   xrTableCell27.Borders = DevExpress.XtraPrinting.BorderSide.Left;
   xrTableCell27.Name = nameof(xrTableCell27);
   xrTableCell27.StylePriority.UseBorders = false;
   xrTableCell27.Text = ResourceStrings.GetMessage(5028);
   xrTableCell27.Weight = 1.1717723902345742;
   // 
   // xrTableCell53
   // 
   xrTableCell53.Multiline = true;
   xrTableCell53.Name = nameof(xrTableCell53);
   xrTableCell53.Text = "MÜŞTERİ";
   xrTableCell53.Weight = 0.38608553739127977;
   // 
   // xrTableCell82
   // 
   xrTableCell82.Multiline = true;
   xrTableCell82.Name = nameof(xrTableCell82);
   xrTableCell82.Text = "ARAÇ PLAKA";
   xrTableCell82.Weight = 0.38611587833713823;
   // 
   // xrTableCell84
   // 
   xrTableCell84.Multiline = true;
   xrTableCell84.Name = nameof(xrTableCell84);
   xrTableCell84.Text = "ŞASİ NO";
   xrTableCell84.Weight = 0.3860996854627458;
   // 
   // xrTable1
   // 
   xrTable1.Borders = DevExpress.XtraPrinting.BorderSide.All;
   xrTable1.LocationFloat = new DevExpress.Utils.PointFloat(0F, 0F);
   xrTable1.Name = nameof(xrTable1);
   xrTable1.Padding = new DevExpress.XtraPrinting.PaddingInfo(3, 0, 0, 0, 100F);
   xrTable1.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
    xrTableRow4,
    xrTableRow5,
    xrTableRow6,
    xrTableRow3,
    xrTableRow7,
    xrTableRow8,
    xrTableRow1,
    xrTableRow9,
    xrTableRow10});
   xrTable1.SizeF = new System.Drawing.SizeF(777F, 135F);
   xrTable1.StylePriority.UseBorders = false;
   xrTable1.StylePriority.UsePadding = false;
   xrTable1.StylePriority.UseTextAlignment = false;
   xrTable1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft;
   // 
   // xrTableRow4
   // 
   xrTableRow4.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell13});
   xrTableRow4.Name = nameof(xrTableRow4);
   xrTableRow4.Weight = 0.6000000000000001;
   // 
   // xrTableCell13
   // 
   xrTableCell13.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell13.Name = nameof(xrTableCell13);
   xrTableCell13.StylePriority.UseFont = false;
   xrTableCell13.StylePriority.UseTextAlignment = false;
   xrTableCell13.Text = ResourceStrings.GetMessage(38990);
   xrTableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   xrTableCell13.Weight = 3D;
   // 
   // xrTableRow5
   // 
   xrTableRow5.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell11,
    xrTableCell10});
   xrTableRow5.Name = nameof(xrTableRow5);
   xrTableRow5.Weight = 0.6000000000000001;
   // 
   // xrTableCell11
   // 
   xrTableCell11.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.YapiSahibi")});
   xrTableCell11.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell11.Name = nameof(xrTableCell11);
   xrTableCell11.StylePriority.UseFont = false;
   xrTableCell11.Text = "xrTableCell11";
   xrTableCell11.Weight = 0.678945195443049;
   // 
   // xrTableCell10
   // 
   xrTableCell10.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.DeneyIsteyenFirma")});
   xrTableCell10.Name = nameof(xrTableCell10);
   xrTableCell10.Text = "xrTableCell10";
   xrTableCell10.Weight = 2.8205859210425466;
   // 
   // xrTableRow6
   // 
   xrTableRow6.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell9,
    xrTableCell14});
   xrTableRow6.Name = nameof(xrTableRow6);
   xrTableRow6.Weight = 0.6000000000000001;
   // 
   // xrTableCell9
   // 
   xrTableCell9.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell9.Name = nameof(xrTableCell9);
   xrTableCell9.StylePriority.UseFont = false;
   xrTableCell9.Text = ResourceStrings.GetMessage(39254);
   xrTableCell9.Weight = 0.6789452621913079;
   // 
   // xrTableCell14
   // 
   xrTableCell14.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.AdaPaftaParsel")});
   xrTableCell14.Name = nameof(xrTableCell14);
   xrTableCell14.Text = "xrTableCell14";
   xrTableCell14.Weight = 2.8205858542942877;
   // 
   // xrTableRow3
   // 
   xrTableRow3.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell8,
    xrTableCell12});
   xrTableRow3.Name = nameof(xrTableRow3);
   xrTableRow3.Weight = 0.6000000000000001;
   // 
   // xrTableCell8
   // 
   xrTableCell8.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold);
   xrTableCell8.Name = nameof(xrTableCell8);
   xrTableCell8.StylePriority.UseFont = false;
   xrTableCell8.Text = ResourceStrings.GetMessage(39407);
   xrTableCell8.Weight = 0.6789452621913079;
   // 
   // xrTableCell12
   // 
   xrTableCell12.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.SantiyeAdresi")});
   xrTableCell12.Name = nameof(xrTableCell12);
   xrTableCell12.Text = "xrTableCell12";
   xrTableCell12.Weight = 2.8205858542942877;
   // 
   // xrTableRow7
   // 
   xrTableRow7.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell15,
    xrTableCell16});
   xrTableRow7.Name = nameof(xrTableRow7);
   xrTableRow7.Weight = 0.6000000000000002;
   // 
   // xrTableCell15
   // 
   xrTableCell15.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell15.Name = nameof(xrTableCell15);
   xrTableCell15.StylePriority.UseFont = false;
   xrTableCell15.Text = ResourceStrings.GetMessage(39544);
   xrTableCell15.Weight = 0.589306501865387;
   // 
   // xrTableCell16
   // 
   xrTableCell16.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.YibfNo")});
   xrTableCell16.Name = nameof(xrTableCell16);
   xrTableCell16.Text = "xrTableCell16";
   xrTableCell16.Weight = 2.4481934981346134;
   // 
   // xrTableRow8
   // 
   xrTableRow8.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell17,
    xrTableCell2});
   xrTableRow8.Name = nameof(xrTableRow8);
   xrTableRow8.Weight = 0.5999999999999998;
   // 
   // xrTableCell17
   // 
   xrTableCell17.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell17.Name = nameof(xrTableCell17);
   xrTableCell17.StylePriority.UseFont = false;
   xrTableCell17.Text = ResourceStrings.GetMessage(39695);
   xrTableCell17.Weight = 0.5893065097332001;
   // 
   // xrTableCell2
   // 
   xrTableCell2.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.MuteahhitFirma")});
   xrTableCell2.Name = nameof(xrTableCell2);
   xrTableCell2.Text = "xrTableCell2";
   xrTableCell2.Weight = 2.4481934902668003;
   // 
   // xrTableRow1
   // 
   xrTableRow1.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell3,
    xrTableCell4,
    xrTableCell5,
    xrTableCell6});
   xrTableRow1.Name = nameof(xrTableRow1);
   xrTableRow1.Weight = 0.5999999999999998;
   // 
   // xrTableCell3
   // 
   xrTableCell3.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell3.Name = nameof(xrTableCell3);
   xrTableCell3.StylePriority.UseFont = false;
   xrTableCell3.Text = ResourceStrings.GetMessage(60844);
   xrTableCell3.Weight = 0.5893065097332001;
   // 
   // xrTableCell4
   // 
   xrTableCell4.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.AlinmaTarihi")});
   xrTableCell4.Name = nameof(xrTableCell4);
   xrTableCell4.Text = "xrTableCell4";
   xrTableCell4.Weight = 1.0484866863491453;
   // 
   // xrTableCell5
   // 
   xrTableCell5.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell5.Name = nameof(xrTableCell5);
   xrTableCell5.StylePriority.UseFont = false;
   xrTableCell5.Text = ResourceStrings.GetMessage(39833);
   xrTableCell5.Weight = 0.6170844998118042;
   // 
   // xrTableCell6
   // 
   xrTableCell6.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.DeneyTarihi")});
   xrTableCell6.Name = nameof(xrTableCell6);
   xrTableCell6.Text = "xrTableCell6";
   xrTableCell6.Weight = 0.7826223041058508;
   // 
   // xrTableRow9
   // 
   xrTableRow9.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell19});
   xrTableRow9.Name = nameof(xrTableRow9);
   xrTableRow9.Weight = 0.5999999999999998;
   // 
   // xrTableCell19
   // 
   xrTableCell19.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell19.Name = nameof(xrTableCell19);
   xrTableCell19.StylePriority.UseFont = false;
   xrTableCell19.StylePriority.UseTextAlignment = false;
   xrTableCell19.Text = ResourceStrings.GetMessage(39956);
   xrTableCell19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   xrTableCell19.Weight = 3D;
   // 
   // xrTableRow10
   // 
   xrTableRow10.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell22,
    xrTableCell21,
    xrTableCell23,
    xrTableCell20});
   xrTableRow10.Name = nameof(xrTableRow10);
   xrTableRow10.Weight = 0.5999999999999996;
   // 
   // xrTableCell22
   // 
   xrTableCell22.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell22.Name = nameof(xrTableCell22);
   xrTableCell22.StylePriority.UseFont = false;
   xrTableCell22.Text = ResourceStrings.GetMessage(63619);
   xrTableCell22.Weight = 0.6775812160568915;
   // 
   // xrTableCell21
   // 
   xrTableCell21.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.MinimumBasincDayanimi", ResourceStrings.GetMessage(37564))});
   xrTableCell21.Name = nameof(xrTableCell21);
   xrTableCell21.Text = "xrTableCell21";
   xrTableCell21.Weight = 1.2055439746779717;
   // 
   // xrTableCell23
   // 
   xrTableCell23.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell23.Name = nameof(xrTableCell23);
   xrTableCell23.StylePriority.UseFont = false;
   xrTableCell23.Text = ResourceStrings.GetMessage(63705);
   xrTableCell23.Weight = 0.7095196471128374;
   // 
   // xrTableCell20
   // 
   xrTableCell20.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.BetonYasi")});
   xrTableCell20.Name = nameof(xrTableCell20);
   xrTableCell20.Text = "xrTableCell20";
   xrTableCell20.Weight = 0.899855143078813;
   // 
   // PageHeader
   // 
   PageHeader.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
    xrLabel1,
    xrPageInfo1});
   PageHeader.HeightF = 28.20833F;
   PageHeader.Name = nameof(PageHeader);
   // 
   // xrLabel1
   // 
   xrLabel1.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrLabel1.LocationFloat = new DevExpress.Utils.PointFloat(3.232794E-05F, 0F);
   xrLabel1.Name = nameof(xrLabel1);
   xrLabel1.Padding = new DevExpress.XtraPrinting.PaddingInfo(82, 2, 0, 0, 100F);
   xrLabel1.SizeF = new System.Drawing.SizeF(695F, 20F);
   xrLabel1.StylePriority.UseFont = false;
   xrLabel1.StylePriority.UsePadding = false;
   xrLabel1.StylePriority.UseTextAlignment = false;
   xrLabel1.Text = ResourceStrings.GetMessage(63783);
   xrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   // 
   // xrPageInfo1
   // 
   xrPageInfo1.Borders = DevExpress.XtraPrinting.BorderSide.None;
   xrPageInfo1.Font = new System.Drawing.Font("Verdana", 8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrPageInfo1.Format = "{0:dd.MM.yyyy}";
   xrPageInfo1.LocationFloat = new DevExpress.Utils.PointFloat(695F, 0F);
   xrPageInfo1.Name = nameof(xrPageInfo1);
   xrPageInfo1.Padding = new DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100F);
   xrPageInfo1.SizeF = new System.Drawing.SizeF(82F, 20F);
   xrPageInfo1.StylePriority.UseBorders = false;
   xrPageInfo1.StylePriority.UseFont = false;
   xrPageInfo1.StylePriority.UseTextAlignment = false;
   xrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight;
   // 
   // GroupHeader2
   // 
   GroupHeader2.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
    xrTable1});
   GroupHeader2.GroupFields.AddRange(new DevExpress.XtraReports.UI.GroupField[] {
    new DevExpress.XtraReports.UI.GroupField("RaporNo", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)});
   GroupHeader2.HeightF = 135F;
   GroupHeader2.Level = 1;
   GroupHeader2.Name = nameof(GroupHeader2);
   // 
   // xrTable7
   // 
   xrTable7.Font = new System.Drawing.Font("Verdana", 8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTable7.LocationFloat = new DevExpress.Utils.PointFloat(0F, 80F);
   xrTable7.Name = nameof(xrTable7);
   xrTable7.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
    xrTableRow19,
    xrTableRow20});
   xrTable7.SizeF = new System.Drawing.SizeF(677.0001F, 60F);
   xrTable7.StylePriority.UseFont = false;
   xrTable7.StylePriority.UseTextAlignment = false;
   xrTable7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   // 
   // xrTableRow19
   // 
   xrTableRow19.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell49,
    xrTableCell51});
   xrTableRow19.Name = nameof(xrTableRow19);
   xrTableRow19.StylePriority.UseTextAlignment = false;
   xrTableRow19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   xrTableRow19.Weight = 0.6000000000000001;
   // 
   // xrTableCell49
   // 
   xrTableCell49.Name = nameof(xrTableCell49);
   xrTableCell49.StylePriority.UseFont = false;
   xrTableCell49.Text = ResourceStrings.GetMessage(41279);
   xrTableCell49.Weight = 1.5000000762939512;
   // 
   // xrTableCell51
   // 
   xrTableCell51.Name = nameof(xrTableCell51);
   xrTableCell51.StylePriority.UseFont = false;
   xrTableCell51.Text = ResourceStrings.GetMessage(41331);
   xrTableCell51.Weight = 1.4999999237060488;
   // 
   // xrTableRow20
   // 
   xrTableRow20.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell50,
    xrTableCell52});
   xrTableRow20.Name = nameof(xrTableRow20);
   xrTableRow20.Weight = 1.8000000000000003;
   // 
   // xrTableCell50
   // 
   xrTableCell50.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.DeneyiYapan")});
   xrTableCell50.Multiline = true;
   xrTableCell50.Name = nameof(xrTableCell50);
   xrTableCell50.Text = "xrTableCell50";
   xrTableCell50.Weight = 1.5000000762939512;
   xrTableCell50.PrintOnPage += xrTableCell50_PrintOnPage;
   // 
   // xrTableCell52
   // 
   xrTableCell52.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.Onaylayan")});
   xrTableCell52.Multiline = true;
   xrTableCell52.Name = nameof(xrTableCell52);
   xrTableCell52.Text = "xrTableCell52";
   xrTableCell52.Weight = 1.4999999237060488;
   xrTableCell52.PrintOnPage += xrTableCell52_PrintOnPage;
   // 
   // GroupHeader3
   // 
   GroupHeader3.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
    barCode,
    xrTable2});
   GroupHeader3.HeightF = 45.00001F;
   GroupHeader3.Level = 2;
   GroupHeader3.Name = ResourceStrings.GetMessage(36171);
   GroupHeader3.RepeatEveryPage = true;
   // 
   // barCode
   // 
   barCode.AnchorHorizontal = DevExpress.XtraReports.UI.HorizontalAnchorStyles.Both;
   barCode.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both;
   barCode.AutoModule = true;
   barCode.Borders = DevExpress.XtraPrinting.BorderSide.None;
   barCode.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.RaporNo", "STK-{0}")});
   barCode.LocationFloat = new DevExpress.Utils.PointFloat(599.0001F, 0F);
   barCode.Name = nameof(barCode);
   barCode.Padding = new DevExpress.XtraPrinting.PaddingInfo(10, 10, 3, 3, 100F);
   barCode.ShowText = false;
   barCode.SizeF = new System.Drawing.SizeF(177.9998F, 45.00001F);
   barCode.StylePriority.UseBorders = false;
   barCode.StylePriority.UsePadding = false;
   barCode.Symbology = code128Generator1;
   barCode.BeforePrint += barCode_BeforePrint;
   // 
   // xrTable2
   // 
   xrTable2.Borders = DevExpress.XtraPrinting.BorderSide.All;
   xrTable2.LocationFloat = new DevExpress.Utils.PointFloat(0F, 0F);
   xrTable2.Name = nameof(xrTable2);
   xrTable2.Padding = new DevExpress.XtraPrinting.PaddingInfo(3, 0, 0, 0, 100F);
   xrTable2.Rows.AddRange(new DevExpress.XtraReports.UI.XRTableRow[] {
    xrTableRow12,
    xrTableRow13,
    xrTableRow14});
   xrTable2.SizeF = new System.Drawing.SizeF(599F, 45F);
   xrTable2.StylePriority.UseBorders = false;
   xrTable2.StylePriority.UsePadding = false;
   xrTable2.StylePriority.UseTextAlignment = false;
   xrTable2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft;
   // 
   // xrTableRow12
   // 
   xrTableRow12.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell65,
    xrTableCell44});
   xrTableRow12.Name = nameof(xrTableRow12);
   xrTableRow12.Weight = 0.6000000000000001;
   // 
   // xrTableCell65
   // 
   xrTableCell65.Borders = DevExpress.XtraPrinting.BorderSide.Left | DevExpress.XtraPrinting.BorderSide.Top | DevExpress.XtraPrinting.BorderSide.Bottom;
   xrTableCell65.Name = nameof(xrTableCell65);
   xrTableCell65.StylePriority.UseBorders = false;
   xrTableCell65.Weight = 0.6872586872586873;
   // 
   // xrTableCell44
   // 
   xrTableCell44.Borders = DevExpress.XtraPrinting.BorderSide.Top | DevExpress.XtraPrinting.BorderSide.Bottom;
   xrTableCell44.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell44.Name = nameof(xrTableCell44);
   xrTableCell44.StylePriority.UseBorders = false;
   xrTableCell44.StylePriority.UseFont = false;
   xrTableCell44.StylePriority.UseTextAlignment = false;
   xrTableCell44.Text = ResourceStrings.GetMessage(41649);
   xrTableCell44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
   xrTableCell44.Weight = 1.6254826254826256;
   // 
   // xrTableRow13
   // 
   xrTableRow13.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell34,
    xrTableCell35,
    xrTableCell36,
    xrTableCell37});
   xrTableRow13.Name = nameof(xrTableRow13);
   xrTableRow13.Weight = 0.6;
   // 
   // xrTableCell34
   // 
   xrTableCell34.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell34.Name = nameof(xrTableCell34);
   xrTableCell34.StylePriority.UseFont = false;
   xrTableCell34.Text = ResourceStrings.GetMessage(41732);
   xrTableCell34.Weight = 0.675585156988206;
   // 
   // xrTableCell35
   // 
   xrTableCell35.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.LabNo")});
   xrTableCell35.Name = nameof(xrTableCell35);
   xrTableCell35.Text = "xrTableCell35";
   xrTableCell35.Weight = 0.6755851505663432;
   // 
   // xrTableCell36
   // 
   xrTableCell36.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell36.Name = nameof(xrTableCell36);
   xrTableCell36.StylePriority.UseFont = false;
   xrTableCell36.Text = ResourceStrings.GetMessage(41844);
   xrTableCell36.Weight = 0.5404680936577938;
   // 
   // xrTableCell37
   // 
   xrTableCell37.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.RaporNo")});
   xrTableCell37.Name = nameof(xrTableCell37);
   xrTableCell37.Text = "xrTableCell37";
   xrTableCell37.Weight = 0.8061983282276467;
   // 
   // xrTableRow14
   // 
   xrTableRow14.Cells.AddRange(new DevExpress.XtraReports.UI.XRTableCell[] {
    xrTableCell38,
    xrTableCell39,
    xrTableCell40,
    xrTableCell42});
   xrTableRow14.Name = nameof(xrTableRow14);
   xrTableRow14.Weight = 0.5999999999999999;
   // 
   // xrTableCell38
   // 
   xrTableCell38.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell38.Name = nameof(xrTableCell38);
   xrTableCell38.StylePriority.UseFont = false;
   xrTableCell38.Text = ResourceStrings.GetMessage(41948);
   xrTableCell38.Weight = 0.675585156988206;
   // 
   // xrTableCell39
   // 
   xrTableCell39.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.BakRNo")});
   xrTableCell39.Name = nameof(xrTableCell39);
   xrTableCell39.Text = "xrTableCell6";
   xrTableCell39.Weight = 0.6755851505663432;
   // 
   // xrTableCell40
   // 
   xrTableCell40.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrTableCell40.Name = nameof(xrTableCell40);
   xrTableCell40.StylePriority.UseFont = false;
   xrTableCell40.Text = ResourceStrings.GetMessage(42052);
   xrTableCell40.Weight = 0.5404680936577938;
   // 
   // xrTableCell42
   // 
   xrTableCell42.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.RaporTarihi", ResourceStrings.GetMessage(37564))});
   xrTableCell42.Name = nameof(xrTableCell42);
   xrTableCell42.Text = "xrTableCell8";
   xrTableCell42.Weight = 0.8061983282276467;
   // 
   // GroupFooter1
   // 
   GroupFooter1.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
    xrLabel2,
    xrTable7,
    qrCode});
   GroupFooter1.HeightF = 240F;
   GroupFooter1.Level = 2;
   GroupFooter1.Name = nameof(GroupFooter1);
   GroupFooter1.PrintAtBottom = true;
   // 
   // xrLabel2
   // 
   xrLabel2.CanGrow = false;
   xrLabel2.CanShrink = true;
   xrLabel2.DataBindings.AddRange(new DevExpress.XtraReports.UI.XRBinding[] {
    new DevExpress.XtraReports.UI.XRBinding("Text", null, "vwGrafikTestCekici.Baslik1")});
   xrLabel2.Font = new System.Drawing.Font("Verdana", 7F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   xrLabel2.LocationFloat = new DevExpress.Utils.PointFloat(0F, 140F);
   xrLabel2.Multiline = true;
   xrLabel2.Name = nameof(xrLabel2);
   xrLabel2.Padding = new DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100F);
   xrLabel2.SizeF = new System.Drawing.SizeF(677.0001F, 99.99998F);
   xrLabel2.StylePriority.UseFont = false;
   xrLabel2.Text = "xrLabel2";
   xrLabel2.PrintOnPage += xrLabel2_PrintOnPage;
   // 
   // qrCode
   // 
   qrCode.AutoModule = true;
   qrCode.LocationFloat = new DevExpress.Utils.PointFloat(677F, 80F);
   qrCode.Module = 2.12F;
   qrCode.Name = nameof(qrCode);
   qrCode.Padding = new DevExpress.XtraPrinting.PaddingInfo(10, 10, 0, 0, 100F);
   qrCode.ShowText = false;
   qrCode.SizeF = new System.Drawing.SizeF(100F, 100F);
   qrCode.StylePriority.UseBorders = false;
   qrCodeGenerator1.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte;
   qrCodeGenerator1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version1;
   qrCode.Symbology = qrCodeGenerator1;
   qrCode.BeforePrint += qrCode_BeforePrint;
   // 
   // dsGrafik
   // 
   dsGrafik.DataSetName = "DsGrafik";
   dsGrafik.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
   // 
   // vwGrafikTestCekiciTableAdapter
   // 
   vwGrafikTestCekiciTableAdapter.ClearBeforeFill = true;
   // 
   // RptTestCekiciDeney
   // 
   Bands.AddRange(new DevExpress.XtraReports.UI.Band[] {
    Detail,
    TopMargin,
    BottomMargin,
    GroupHeader1,
    PageHeader,
    GroupHeader2,
    GroupHeader3,
    GroupFooter1});
   DataMember = "vwGrafikTestCekici";
   DataSource = dsGrafik;
   Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
   FormattingRuleSheet.AddRange(new DevExpress.XtraReports.UI.FormattingRule[] {
    frlLastLine});
   Margins = new System.Drawing.Printing.Margins(25, 25, 125, 25);
   PageHeight = 1169;
   PageWidth = 827;
   PaperKind = System.Drawing.Printing.PaperKind.A4;
   ShowPrintMarginsWarning = false;
   Version = "15.1";
   Watermark.ShowBehind = false;
   Watermark.Text = ResourceStrings.GetMessage(42953);
   Watermark.TextTransparency = 200;
   DataSourceDemanded += RptTestCekiciDeney_DataSourceDemanded;
   ((System.ComponentModel.ISupportInitialize)xrTable3).EndInit();
   ((System.ComponentModel.ISupportInitialize)xrTable4).EndInit();
   ((System.ComponentModel.ISupportInitialize)xrTable5).EndInit();
   ((System.ComponentModel.ISupportInitialize)xrTable1).EndInit();
   ((System.ComponentModel.ISupportInitialize)xrTable7).EndInit();
   ((System.ComponentModel.ISupportInitialize)xrTable2).EndInit();
   ((System.ComponentModel.ISupportInitialize)dsGrafik).EndInit();
   ((System.ComponentModel.ISupportInitialize)this).EndInit();
  }
 }

}
