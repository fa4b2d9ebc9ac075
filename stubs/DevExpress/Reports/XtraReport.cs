// Stand-in for DevExpress.XtraReports.UI.XtraReport (DevExpress): a report is a band holding bands. CreateDocument
// raises DataSourceDemanded, walks the bands over the rows of the data source (groups, detail rows, page breaks),
// evaluates bindings and running sums, raises BeforePrint per control and, once the pages are known, PrintOnPage;
// what each control then shows is kept in PrintingSystem.Pages. Nothing is drawn, exported or printed.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using DevExpress.XtraCharts;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    public partial class XtraReport : Band
    {
        private readonly BandCollection bands;
        private readonly FormattingRuleSheet formattingRuleSheet = new FormattingRuleSheet();
        private readonly Watermark watermark = new Watermark();
        private readonly PrintingSystem printingSystem = new PrintingSystem();
        private int currentRowIndex;

        public XtraReport()
        {
            bands = new BandCollection(this);
        }

        public BandCollection Bands
        {
            get { return bands; }
        }

        public string Version { get; set; }

        public Margins Margins { get; set; }

        public int PageHeight { get; set; }

        public int PageWidth { get; set; }

        public PaperKind PaperKind { get; set; }

        public string DataMember { get; set; }

        public object DataSource { get; set; }

        public bool ShowPrintMarginsWarning { get; set; }

        public FormattingRuleSheet FormattingRuleSheet
        {
            get { return formattingRuleSheet; }
        }

        public Watermark Watermark
        {
            get { return watermark; }
        }

        /// <summary>The created document: one entry per page with what each printed control showed.</summary>
        public PrintingSystem PrintingSystem
        {
            get { return printingSystem; }
        }

        public event EventHandler DataSourceDemanded;

        /// <summary>Rows of the report's data (DataSource + DataMember, through the table's DefaultView).</summary>
        public int RowCount
        {
            get
            {
                DataView view = ResolveView();
                return view != null ? view.Count : 0;
            }
        }

        /// <summary>Index of the row being printed.</summary>
        public int CurrentRowIndex
        {
            get { return currentRowIndex; }
        }

        /// <summary>The current row's value of that column; null when there is no such row or column.</summary>
        public object GetCurrentColumnValue(string fieldName)
        {
            return ReadValue(ResolveView(), currentRowIndex, fieldName);
        }

        /// <summary>
        /// The stand-in cannot read a stored layout: the report keeps the layout its InitializeComponent built.
        /// </summary>
        public void LoadLayout(Stream stream)
        {
        }

        public void CreateDocument(bool buildPagesInBackground)
        {
            CreateDocument();
        }

        public void CreateDocument()
        {
            printingSystem.Pages.Clear();
            if (DataSourceDemanded != null)
            {
                DataSourceDemanded(this, EventArgs.Empty);
            }
            if (RaiseBeforePrint())
            {
                return;
            }
            new DocumentBuilder(this, ResolveView()).Build();
        }

        internal DataView ResolveView()
        {
            DataTable table = null;
            DataSet dataSet = DataSource as DataSet;
            if (dataSet != null)
            {
                if (string.IsNullOrEmpty(DataMember))
                {
                    table = dataSet.Tables.Count > 0 ? dataSet.Tables[0] : null;
                }
                else if (dataSet.Tables.Contains(DataMember))
                {
                    table = dataSet.Tables[DataMember];
                }
            }
            else if (DataSource is DataView)
            {
                return (DataView)DataSource;
            }
            else
            {
                table = DataSource as DataTable;
            }
            return table != null ? table.DefaultView : null;
        }

        internal static object ReadValue(DataView view, int rowIndex, string fieldName)
        {
            if (view == null || rowIndex < 0 || rowIndex >= view.Count || fieldName == null || !view.Table.Columns.Contains(fieldName))
            {
                return null;
            }
            object value = view[rowIndex][fieldName];
            return value == DBNull.Value ? null : value;
        }

        /// <summary>One control as printed during the band pass, before PrintOnPage.</summary>
        private sealed class PendingControl
        {
            public XRControl Control;
            public Page Page;
            public string Text;
            public bool Visible;
            public List<PrintedControl> Included;
        }

        /// <summary>Walks the bands over the rows and then raises PrintOnPage with the final page count.</summary>
        private sealed class DocumentBuilder
        {
            private readonly XtraReport report;
            private readonly DataView view;
            private readonly List<PendingControl> pending = new List<PendingControl>();
            private readonly List<Page> pages = new List<Page>();
            private readonly Dictionary<XRLabel, double> runningSums = new Dictionary<XRLabel, double>();
            private readonly List<GroupHeaderBand> openHeaders = new List<GroupHeaderBand>();
            private Page page;
            private bool breakPending;

            public DocumentBuilder(XtraReport report, DataView view)
            {
                this.report = report;
                this.view = view;
            }

            public void Build()
            {
                List<Band> all = report.Bands.ToList();
                List<GroupHeaderBand> headers = all.OfType<GroupHeaderBand>().OrderByDescending(b => b.Level).ToList();
                List<GroupFooterBand> footers = all.OfType<GroupFooterBand>().OrderBy(b => b.Level).ToList();
                int rowCount = view != null ? view.Count : 1;

                NewPage();
                object[] previousKeys = null;
                for (int row = 0; row < rowCount; row++)
                {
                    object[] keys = headers.Select(h => GroupKey(h, row)).ToArray();
                    int changedFrom = 0;
                    if (previousKeys != null)
                    {
                        changedFrom = headers.Count;
                        for (int i = 0; i < headers.Count; i++)
                        {
                            if (!Equals(keys[i], previousKeys[i]))
                            {
                                changedFrom = i;
                                break;
                            }
                        }
                        // The groups that end here close inner first, on the last row of the group.
                        report.currentRowIndex = row - 1;
                        for (int i = headers.Count - 1; i >= changedFrom; i--)
                        {
                            PrintFooters(footers, headers[i].Level);
                            openHeaders.Remove(headers[i]);
                        }
                    }
                    report.currentRowIndex = row;
                    for (int i = changedFrom; i < headers.Count; i++)
                    {
                        foreach (XRLabel label in runningSums.Keys.Where(l => l.Summary.Running == SummaryRunning.Group).ToList())
                        {
                            runningSums[label] = 0;
                        }
                        openHeaders.Add(headers[i]);
                        PrintBand(headers[i]);
                    }
                    foreach (DetailBand detail in all.OfType<DetailBand>())
                    {
                        PrintBand(detail);
                    }
                    previousKeys = keys;
                }
                if (rowCount > 0)
                {
                    report.currentRowIndex = rowCount - 1;
                    for (int i = headers.Count - 1; i >= 0; i--)
                    {
                        PrintFooters(footers, headers[i].Level);
                    }
                    foreach (GroupFooterBand footer in footers.Where(f => !headers.Any(h => h.Level == f.Level)))
                    {
                        PrintBand(footer);
                    }
                }
                openHeaders.Clear();
                foreach (ReportFooterBand footer in all.OfType<ReportFooterBand>())
                {
                    PrintBand(footer);
                }
                EndPage();

                int pageCount = pages.Count;
                foreach (PendingControl item in pending)
                {
                    if (item.Included != null)
                    {
                        item.Page.Controls.AddRange(item.Included);
                        continue;
                    }
                    XRControl control = item.Control;
                    control.RestoreText(item.Text);
                    control.Visible = item.Visible;
                    if (item.Visible)
                    {
                        control.RaisePrintOnPage(item.Page.Index, pageCount);
                    }
                    item.Page.Controls.Add(Snapshot(control));
                }
                foreach (Page p in pages)
                {
                    report.printingSystem.Pages.Add(p);
                }
            }

            private object GroupKey(GroupHeaderBand header, int row)
            {
                if (header.GroupFields.Count == 0)
                {
                    return string.Empty;
                }
                return string.Join("\u001f", header.GroupFields.Select(f => Convert.ToString(ReadValue(view, row, f.FieldName), CultureInfo.InvariantCulture)));
            }

            private void PrintFooters(List<GroupFooterBand> footers, int level)
            {
                foreach (GroupFooterBand footer in footers.Where(f => f.Level == level))
                {
                    PrintBand(footer);
                }
            }

            private void NewPage()
            {
                page = new Page { Index = pages.Count };
                pages.Add(page);
                breakPending = false;
                foreach (Band band in report.Bands.Where(b => b is TopMarginBand || b is PageHeaderBand).ToList())
                {
                    PrintControl(band);
                }
                foreach (GroupHeaderBand header in openHeaders.Where(h => h.RepeatEveryPage).ToList())
                {
                    PrintControl(header);
                }
            }

            private void EndPage()
            {
                foreach (BottomMarginBand band in report.Bands.OfType<BottomMarginBand>().ToList())
                {
                    PrintControl(band);
                }
            }

            /// <summary>Prints a body band, first starting the new page a break before it asked for.</summary>
            private void PrintBand(Band band)
            {
                if (breakPending || (band.PageBreak == PageBreak.BeforeBand && pending.Any(p => p.Page == page && IsBody(p.Control))))
                {
                    EndPage();
                    NewPage();
                }
                bool pageBreak = PrintControl(band);
                if (pageBreak || band.PageBreak == PageBreak.AfterBand)
                {
                    breakPending = true;
                }
            }

            private static bool IsBody(XRControl control)
            {
                return control is Band && !(control is TopMarginBand || control is PageHeaderBand || control is BottomMarginBand);
            }

            /// <summary>Prints a control and its children; true when a page break inside it was printed.</summary>
            private bool PrintControl(XRControl control)
            {
                ApplyBindings(control);
                if (control.RaiseBeforePrint())
                {
                    return false;
                }
                PendingControl item = new PendingControl { Control = control, Page = page, Text = control.Text, Visible = control.Visible };
                pending.Add(item);
                if (!control.Visible)
                {
                    return false;
                }
                bool pageBreak = control is XRPageBreak;
                XRSubreport subreport = control as XRSubreport;
                if (subreport != null && subreport.ReportSource != null)
                {
                    subreport.ReportSource.CreateDocument();
                    pending.Add(new PendingControl { Page = page, Included = subreport.ReportSource.PrintingSystem.Pages.SelectMany(p => p.Controls).ToList() });
                }
                foreach (XRControl child in control.Controls.ToList())
                {
                    pageBreak |= PrintControl(child);
                }
                return pageBreak;
            }

            private void ApplyBindings(XRControl control)
            {
                XRLabel label = control as XRLabel;
                foreach (XRBinding binding in control.DataBindings)
                {
                    object value = ReadBinding(binding);
                    if (label != null && label.Summary != null && label.Summary.Func == SummaryFunc.RunningSum && binding.PropertyName == "Text")
                    {
                        double sum;
                        runningSums.TryGetValue(label, out sum);
                        sum += value != null ? Convert.ToDouble(value, CultureInfo.CurrentCulture) : 0d;
                        runningSums[label] = sum;
                        control.Text = string.Format(CultureInfo.CurrentCulture, string.IsNullOrEmpty(label.Summary.FormatString) ? "{0}" : label.Summary.FormatString, sum);
                        continue;
                    }
                    string text = value == null ? string.Empty
                        : string.IsNullOrEmpty(binding.FormatString) ? Convert.ToString(value, CultureInfo.CurrentCulture)
                        : string.Format(CultureInfo.CurrentCulture, binding.FormatString, value);
                    if (binding.PropertyName == "Text")
                    {
                        control.Text = text;
                    }
                    else
                    {
                        System.Reflection.PropertyInfo property = control.GetType().GetProperty(binding.PropertyName);
                        if (property != null && property.PropertyType == typeof(string) && property.CanWrite)
                        {
                            property.SetValue(control, text, null);
                        }
                    }
                }
                XRPageInfo pageInfo = control as XRPageInfo;
                if (pageInfo != null && !string.IsNullOrEmpty(pageInfo.Format))
                {
                    pageInfo.Text = string.Format(CultureInfo.CurrentCulture, pageInfo.Format, page.Index + 1);
                }
            }

            private object ReadBinding(XRBinding binding)
            {
                string member = binding.DataMember ?? string.Empty;
                string prefix = string.IsNullOrEmpty(report.DataMember) ? null : report.DataMember + ".";
                if (prefix != null && member.StartsWith(prefix, StringComparison.Ordinal))
                {
                    member = member.Substring(prefix.Length);
                }
                else if (member.Contains("."))
                {
                    member = member.Substring(member.IndexOf('.') + 1);
                }
                DataView source = view;
                if (binding.DataSource != null && binding.DataSource != report.DataSource)
                {
                    XtraReport other = new XtraReport { DataSource = binding.DataSource, DataMember = binding.DataMember.Contains(".") ? binding.DataMember.Substring(0, binding.DataMember.IndexOf('.')) : null };
                    source = other.ResolveView();
                }
                return ReadValue(source, report.currentRowIndex, member);
            }

            private static PrintedControl Snapshot(XRControl control)
            {
                PrintedControl printed = new PrintedControl { Control = control, Name = control.Name, Text = control.Text, Visible = control.Visible };
                XRPictureBox picture = control as XRPictureBox;
                if (picture != null)
                {
                    printed.ImageUrl = picture.ImageUrl;
                }
                XRChart chart = control as XRChart;
                if (chart != null)
                {
                    printed.Series = chart.Series.Select(s =>
                    {
                        Series copy = new Series(s.Name, ViewType.SwiftPlot);
                        copy.Points.AddRange(s.Points.ToArray());
                        return copy;
                    }).ToList();
                }
                return printed;
            }
        }
    }
}
