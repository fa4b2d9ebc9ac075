// Stand-in for DevExpress.XtraReports.UI (DevExpress): the report object model that 002_Cyritia's reports build and
// handle (controls, bands, tables, bindings, summaries, charts, barcodes, sub-reports). Plain properties and collections;
// XtraReport.CreateDocument (XtraReport.cs) runs the events over the data rows and keeps what each control then shows.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraCharts;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.BarCode;

namespace DevExpress.XtraReports.UI
{
    public partial class PrintOnPageEventArgs : EventArgs
    {
        public PrintOnPageEventArgs(int pageIndex, int pageCount)
        {
            PageIndex = pageIndex;
            PageCount = pageCount;
        }

        public int PageIndex { get; private set; }

        public int PageCount { get; private set; }
    }

    public delegate void PrintOnPageEventHandler(object sender, PrintOnPageEventArgs e);

    public enum PageBreak
    {
        None,
        BeforeBand,
        AfterBand
    }

    [Flags]
    public enum HorizontalAnchorStyles
    {
        None = 0,
        Left = 1,
        Right = 2,
        Both = Left | Right
    }

    [Flags]
    public enum VerticalAnchorStyles
    {
        None = 0,
        Top = 1,
        Bottom = 2,
        Both = Top | Bottom
    }

    public enum XRColumnSortOrder
    {
        None,
        Ascending
    }

    public enum SummaryFunc
    {
        RunningSum
    }

    public enum SummaryRunning
    {
        None,
        Group
    }

    public partial class StylePriority
    {
        public bool UseBorders { get; set; }

        public bool UseFont { get; set; }

        public bool UsePadding { get; set; }

        public bool UseTextAlignment { get; set; }

        public bool UseBorderDashStyle { get; set; }
    }

    /// <summary>Binds a control property to a column: "Table.Column" (or "Column") of the report's data.</summary>
    public partial class XRBinding
    {
        public XRBinding(string propertyName, object dataSource, string dataMember)
            : this(propertyName, dataSource, dataMember, null)
        {
        }

        public XRBinding(string propertyName, object dataSource, string dataMember, string formatString)
        {
            PropertyName = propertyName;
            DataSource = dataSource;
            DataMember = dataMember;
            FormatString = formatString;
        }

        public string PropertyName { get; private set; }

        public object DataSource { get; private set; }

        public string DataMember { get; private set; }

        public string FormatString { get; set; }
    }

    public partial class XRBindingCollection : ItemList<XRBinding>
    {
        public void AddRange(XRBinding[] bindings)
        {
            items.AddRange(bindings);
        }

        public void Clear()
        {
            items.Clear();
        }
    }

    public partial class XRSummary
    {
        public string FormatString { get; set; }

        public SummaryFunc Func { get; set; }

        public SummaryRunning Running { get; set; }
    }

    /// <summary>Child controls of a control or band, found by index or Name.</summary>
    public partial class XRControlCollection : ItemList<XRControl>
    {
        private readonly XRControl owner;

        internal XRControlCollection(XRControl owner)
        {
            this.owner = owner;
        }

        /// <summary>The first child with that name, or null.</summary>
        public XRControl this[string name]
        {
            get { return items.FirstOrDefault(c => c.Name == name); }
        }

        public int Add(XRControl control)
        {
            control.Parent = owner;
            items.Add(control);
            return items.Count - 1;
        }

        public void AddRange(XRControl[] controls)
        {
            foreach (XRControl control in controls)
            {
                Add(control);
            }
        }

        public void Remove(XRControl control)
        {
            if (items.Remove(control))
            {
                control.Parent = null;
            }
        }

        public void Clear()
        {
            foreach (XRControl control in items)
            {
                control.Parent = null;
            }
            items.Clear();
        }
    }

    public partial class XRControl : Component, ISupportInitialize
    {
        private readonly XRControlCollection controls;
        private readonly XRBindingCollection dataBindings = new XRBindingCollection();
        private readonly StylePriority stylePriority = new StylePriority();
        private string text = "";

        public XRControl()
        {
            controls = new XRControlCollection(this);
            Visible = true;
        }

        public string Name { get; set; }

        public virtual string Text
        {
            get { return text; }
            set
            {
                if (text == value)
                {
                    return;
                }
                text = value;
                OnTextChanged(EventArgs.Empty);
            }
        }

        public bool Visible { get; set; }

        /// <summary>Puts back the text a control showed when it was printed, without raising TextChanged again.</summary>
        internal void RestoreText(string value)
        {
            text = value;
        }

        public XRControl Parent { get; internal set; }

        public XRControlCollection Controls
        {
            get { return controls; }
        }

        public XRBindingCollection DataBindings
        {
            get { return dataBindings; }
        }

        public StylePriority StylePriority
        {
            get { return stylePriority; }
        }

        public PointFloat LocationFloat { get; set; }

        public SizeF SizeF { get; set; }

        public float TopF
        {
            get { return LocationFloat.Y; }
            set { LocationFloat = new PointFloat(LocationFloat.X, value); }
        }

        public float LeftF
        {
            get { return LocationFloat.X; }
            set { LocationFloat = new PointFloat(value, LocationFloat.Y); }
        }

        public float WidthF
        {
            get { return SizeF.Width; }
            set { SizeF = new SizeF(value, SizeF.Height); }
        }

        public float HeightF
        {
            get { return SizeF.Height; }
            set { SizeF = new SizeF(SizeF.Width, value); }
        }

        public float BottomF
        {
            get { return TopF + HeightF; }
        }

        public float RightF
        {
            get { return LeftF + WidthF; }
        }

        public int Top
        {
            get { return (int)Math.Round(TopF); }
            set { TopF = value; }
        }

        public int Left
        {
            get { return (int)Math.Round(LeftF); }
            set { LeftF = value; }
        }

        public int Width
        {
            get { return (int)Math.Round(WidthF); }
            set { WidthF = value; }
        }

        public int Height
        {
            get { return (int)Math.Round(HeightF); }
            set { HeightF = value; }
        }

        public int Bottom
        {
            get { return (int)Math.Round(BottomF); }
        }

        public Point Location
        {
            get { return new Point(Left, Top); }
            set { LocationFloat = new PointFloat(value.X, value.Y); }
        }

        public BorderSide Borders { get; set; }

        public Color BorderColor { get; set; }

        public BorderDashStyle BorderDashStyle { get; set; }

        public PaddingInfo Padding { get; set; }

        public Font Font { get; set; }

        public TextAlignment TextAlignment { get; set; }

        public event PrintEventHandler BeforePrint;

        public event PrintOnPageEventHandler PrintOnPage;

        public event EventHandler TextChanged;

        protected virtual void OnTextChanged(EventArgs e)
        {
            if (TextChanged != null)
            {
                TextChanged(this, e);
            }
        }

        /// <summary>Raises BeforePrint; true when a handler cancelled printing of this control.</summary>
        internal bool RaiseBeforePrint()
        {
            PrintEventArgs e = new PrintEventArgs();
            if (BeforePrint != null)
            {
                BeforePrint(this, e);
            }
            return e.Cancel;
        }

        internal void RaisePrintOnPage(int pageIndex, int pageCount)
        {
            if (PrintOnPage != null)
            {
                PrintOnPage(this, new PrintOnPageEventArgs(pageIndex, pageCount));
            }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public partial class XRLabel : XRControl
    {
        public bool Multiline { get; set; }

        public bool CanGrow { get; set; }

        public bool CanShrink { get; set; }

        public XRSummary Summary { get; set; }
    }

    public partial class XRPageInfo : XRLabel
    {
        public string Format { get; set; }
    }

    public partial class XRTableCell : XRLabel
    {
        public double Weight { get; set; }
    }

    public partial class XRTableCellCollection : IEnumerable<XRTableCell>
    {
        private readonly XRTableRow owner;

        internal XRTableCellCollection(XRTableRow owner)
        {
            this.owner = owner;
        }

        public int Count
        {
            get { return owner.Controls.Count; }
        }

        public XRTableCell this[int index]
        {
            get { return (XRTableCell)owner.Controls[index]; }
        }

        public void AddRange(XRTableCell[] cells)
        {
            owner.Controls.AddRange(cells);
        }

        public void Remove(XRTableCell cell)
        {
            owner.Controls.Remove(cell);
        }

        public IEnumerator<XRTableCell> GetEnumerator()
        {
            return owner.Controls.Cast<XRTableCell>().GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return GetEnumerator();
        }
    }

    public partial class XRTableRow : XRControl
    {
        private readonly XRTableCellCollection cells;

        public XRTableRow()
        {
            cells = new XRTableCellCollection(this);
        }

        public XRTableCellCollection Cells
        {
            get { return cells; }
        }

        public double Weight { get; set; }
    }

    public partial class XRTableRowCollection : IEnumerable<XRTableRow>
    {
        private readonly XRTable owner;

        internal XRTableRowCollection(XRTable owner)
        {
            this.owner = owner;
        }

        public int Count
        {
            get { return owner.Controls.Count; }
        }

        public XRTableRow this[int index]
        {
            get { return (XRTableRow)owner.Controls[index]; }
        }

        public void AddRange(XRTableRow[] rows)
        {
            owner.Controls.AddRange(rows);
        }

        public IEnumerator<XRTableRow> GetEnumerator()
        {
            return owner.Controls.Cast<XRTableRow>().GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return GetEnumerator();
        }
    }

    public partial class XRTable : XRControl
    {
        private readonly XRTableRowCollection rows;

        public XRTable()
        {
            rows = new XRTableRowCollection(this);
        }

        public XRTableRowCollection Rows
        {
            get { return rows; }
        }
    }

    public partial class XRLine : XRControl
    {
        public DashStyle LineStyle { get; set; }
    }

    public partial class XRPageBreak : XRControl
    {
    }

    public partial class XRPictureBox : XRControl
    {
        public string ImageUrl { get; set; }
    }

    public partial class XRBarCode : XRControl
    {
        public BarCodeGeneratorBase Symbology { get; set; }

        public bool AutoModule { get; set; }

        public float Module { get; set; }

        public bool ShowText { get; set; }

        public HorizontalAnchorStyles AnchorHorizontal { get; set; }

        public VerticalAnchorStyles AnchorVertical { get; set; }
    }

    public partial class XRSubreport : XRControl
    {
        public XtraReport ReportSource { get; set; }

        /// <summary>The printing system of the report shown here (its pages once its document is created).</summary>
        public PrintingSystem PrintingSystem
        {
            get { return ReportSource != null ? ReportSource.PrintingSystem : null; }
        }
    }

    public partial class XRChart : XRControl
    {
        private readonly SeriesCollection series = new SeriesCollection();
        private readonly Legend legend = new Legend();
        private readonly PaletteRepository paletteRepository = new PaletteRepository();
        private readonly AnnotationRepository annotationRepository = new AnnotationRepository();
        private readonly AnnotationCollection annotations = new AnnotationCollection();
        private readonly ChartAppearance paintAppearance = new ChartAppearance();
        private readonly Diagram diagram = new SwiftPlotDiagram();

        public SeriesCollection Series
        {
            get { return series; }
        }

        /// <summary>Setting it replaces the chart's series (as a designer layout does).</summary>
        public Series[] SeriesSerializable
        {
            get { return series.ToArray(); }
            set { series.Replace(value); }
        }

        public Diagram Diagram
        {
            get { return diagram; }
        }

        public Legend Legend
        {
            get { return legend; }
        }

        public string PaletteName { get; set; }

        public int PaletteBaseColorNumber { get; set; }

        public string AppearanceNameSerializable { get; set; }

        public PaletteRepository PaletteRepository
        {
            get { return paletteRepository; }
        }

        public AnnotationRepository AnnotationRepository
        {
            get { return annotationRepository; }
        }

        public AnnotationCollection Annotations
        {
            get { return annotations; }
        }

        public ChartAppearance PaintAppearance
        {
            get { return paintAppearance; }
        }

        /// <summary>
        /// The colours of the palette named by PaletteName (the default colours when the repository has no palette of that
        /// name), one entry per series, starting again from the first colour when there are more series than colours.
        /// </summary>
        public PaletteEntry[] GetPaletteEntries(int count)
        {
            Palette palette = paletteRepository[PaletteName];
            List<Color> colors = palette != null && palette.Count > 0
                ? Enumerable.Range(0, palette.Count).Select(i => palette[i].Color).ToList()
                : DefaultPalette.Colors.ToList();
            PaletteEntry[] entries = new PaletteEntry[count];
            for (int i = 0; i < count; i++)
            {
                entries[i] = new PaletteEntry(colors[(i + PaletteBaseColorNumber) % colors.Count]);
            }
            return entries;
        }
    }

    public partial class GroupField
    {
        public GroupField(string fieldName, XRColumnSortOrder sortOrder)
        {
            FieldName = fieldName;
            SortOrder = sortOrder;
        }

        public string FieldName { get; set; }

        public XRColumnSortOrder SortOrder { get; set; }
    }

    public partial class GroupFieldCollection : ItemList<GroupField>
    {
        public void AddRange(GroupField[] fields)
        {
            items.AddRange(fields);
        }
    }

    public partial class Formatting
    {
        public DefaultBoolean Visible { get; set; }
    }

    public partial class FormattingRule
    {
        private readonly Formatting formatting = new Formatting();

        public string Name { get; set; }

        public string Condition { get; set; }

        public Formatting Formatting
        {
            get { return formatting; }
        }
    }

    public partial class FormattingRuleSheet : ItemList<FormattingRule>
    {
        public void AddRange(FormattingRule[] rules)
        {
            items.AddRange(rules);
        }
    }

    public partial class Watermark
    {
        public string Text { get; set; }

        public bool ShowBehind { get; set; }

        public int TextTransparency { get; set; }
    }

    public partial class Band : XRControl
    {
        public PageBreak PageBreak { get; set; }
    }

    public partial class DetailBand : Band
    {
    }

    public partial class TopMarginBand : Band
    {
    }

    public partial class BottomMarginBand : Band
    {
    }

    public partial class PageHeaderBand : Band
    {
    }

    public partial class ReportFooterBand : Band
    {
    }

    public partial class GroupHeaderBand : Band
    {
        private readonly GroupFieldCollection groupFields = new GroupFieldCollection();

        public int Level { get; set; }

        public bool RepeatEveryPage { get; set; }

        public GroupFieldCollection GroupFields
        {
            get { return groupFields; }
        }
    }

    public partial class GroupFooterBand : Band
    {
        public int Level { get; set; }

        public bool PrintAtBottom { get; set; }
    }

    public partial class BandCollection : IEnumerable<Band>
    {
        private readonly XtraReport owner;

        internal BandCollection(XtraReport owner)
        {
            this.owner = owner;
        }

        /// <summary>The band with that name, or null.</summary>
        public Band this[string name]
        {
            get { return (Band)owner.Controls[name]; }
        }

        public void AddRange(Band[] bands)
        {
            owner.Controls.AddRange(bands);
        }

        public IEnumerator<Band> GetEnumerator()
        {
            return owner.Controls.Cast<Band>().GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return GetEnumerator();
        }
    }
}
