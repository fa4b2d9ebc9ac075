// Stand-in for DevExpress.XtraCharts and DevExpress.Charts.Native (DevExpress): the chart object model that 002_Cyritia's
// ChartBuilder and reports fill (series, points, palettes, annotations, a SwiftPlot diagram with its axes). It keeps what
// the code sets so that a caller can read it back; it draws nothing.
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using DevExpress.Utils;

namespace DevExpress.Charts.Native
{
    public partial interface ISeriesPoint
    {
        double[] Values { get; }
    }
}

namespace DevExpress.XtraCharts
{
    using DevExpress.Charts.Native;

    public enum ViewType
    {
        SwiftPlot
    }

    public enum ScaleType
    {
        Numerical
    }

    public enum ShapeKind
    {
        Ellipse
    }

    public enum AnnotationConnectorStyle
    {
        Tail
    }

    public partial class Legend
    {
        public DefaultBoolean Visibility { get; set; }
    }

    public partial class PaletteEntry
    {
        public PaletteEntry()
        {
        }

        public PaletteEntry(Color color)
        {
            Color = color;
        }

        public Color Color { get; private set; }
    }

    public partial class Palette
    {
        private readonly List<PaletteEntry> entries = new List<PaletteEntry>();

        public Palette(string name)
        {
            Name = name;
        }

        public string Name { get; private set; }

        public int Count
        {
            get { return entries.Count; }
        }

        public PaletteEntry this[int index]
        {
            get { return entries[index]; }
        }

        public void Add(PaletteEntry entry)
        {
            entries.Add(entry);
        }

        public void Add(Color color)
        {
            entries.Add(new PaletteEntry(color));
        }
    }

    /// <summary>Palettes by name; adding a name that is already there replaces that palette.</summary>
    public partial class PaletteRepository
    {
        private readonly Dictionary<string, Palette> palettes = new Dictionary<string, Palette>();

        public void Add(string name, Palette palette)
        {
            palettes[name] = palette;
        }

        public Palette this[string name]
        {
            get
            {
                Palette palette;
                return palettes.TryGetValue(name ?? "", out palette) ? palette : null;
            }
        }
    }

    public partial class SeriesPoint : ISeriesPoint
    {
        private readonly SeriesPointAnnotationCollection annotations;

        public SeriesPoint(double argument, params double[] values)
        {
            NumericalArgument = argument;
            Values = values;
            annotations = new SeriesPointAnnotationCollection(this);
        }

        public double NumericalArgument { get; private set; }

        public double[] Values { get; private set; }

        public SeriesPointAnnotationCollection Annotations
        {
            get { return annotations; }
        }
    }

    public partial class SeriesPointAnnotationCollection : ItemList<TextAnnotation>
    {
        private readonly SeriesPoint point;

        internal SeriesPointAnnotationCollection(SeriesPoint point)
        {
            this.point = point;
        }

        public TextAnnotation AddTextAnnotation(string name, string text)
        {
            TextAnnotation annotation = new TextAnnotation(name);
            annotation.Text = text;
            annotation.AnchorPoint = new SeriesPointAnchorPoint(point);
            items.Add(annotation);
            return annotation;
        }
    }

    public partial class SeriesPointCollection : ItemList<SeriesPoint>
    {
        public void AddRange(SeriesPoint[] points)
        {
            items.AddRange(points);
        }
    }

    public partial class ValueDataMemberCollection : ItemList<string>
    {
        public void AddRange(string[] members)
        {
            items.AddRange(members);
        }
    }

    public abstract partial class SeriesViewBase
    {
    }

    public partial class SwiftPlotSeriesView : SeriesViewBase
    {
        public Color Color { get; set; }
    }

    public partial class Series
    {
        private readonly SeriesPointCollection points = new SeriesPointCollection();
        private readonly ValueDataMemberCollection valueDataMembers = new ValueDataMemberCollection();

        public Series(string name, ViewType viewType)
        {
            Name = name;
            View = new SwiftPlotSeriesView();
        }

        public string Name { get; set; }

        public SeriesViewBase View { get; private set; }

        public SeriesPointCollection Points
        {
            get { return points; }
        }

        public ValueDataMemberCollection ValueDataMembers
        {
            get { return valueDataMembers; }
        }

        public string LegendTextPattern { get; set; }

        public string LegendText { get; set; }

        public string ArgumentDataMember { get; set; }

        public ScaleType ArgumentScaleType { get; set; }

        public ScaleType ValueScaleType { get; set; }

        public string CrosshairLabelPattern { get; set; }

        public bool ShowInLegend { get; set; }
    }

    public partial class SeriesCollection : ItemList<Series>
    {
        public int Add(Series series)
        {
            items.Add(series);
            return items.Count - 1;
        }

        public Series Add(string name, ViewType viewType)
        {
            Series series = new Series(name, viewType);
            items.Add(series);
            return series;
        }

        public int IndexOf(Series series)
        {
            return items.IndexOf(series);
        }

        public void Clear()
        {
            items.Clear();
        }

        internal void Replace(IEnumerable<Series> series)
        {
            items.Clear();
            items.AddRange(series);
        }
    }

    public partial class AnnotationBorder
    {
        public DefaultBoolean Visibility { get; set; }
    }

    public abstract partial class AnnotationAnchorPoint
    {
    }

    public partial class SeriesPointAnchorPoint : AnnotationAnchorPoint
    {
        public SeriesPointAnchorPoint(SeriesPoint point)
        {
            SeriesPoint = point;
        }

        public SeriesPoint SeriesPoint { get; private set; }
    }

    public abstract partial class AnnotationShapePosition
    {
    }

    public partial class RelativePosition : AnnotationShapePosition
    {
        public double Angle { get; set; }

        public int ConnectorLength { get; set; }
    }

    public partial class TextAnnotation
    {
        private readonly AnnotationBorder border = new AnnotationBorder();
        private Font font;

        public TextAnnotation(string name)
        {
            Name = name;
        }

        public string Name { get; set; }

        public string Text { get; set; }

        public ShapeKind ShapeKind { get; set; }

        public AnnotationBorder Border
        {
            get { return border; }
        }

        public Color TextColor { get; set; }

        public Color BackColor { get; set; }

        public AnnotationConnectorStyle ConnectorStyle { get; set; }

        public Font Font
        {
            get { return font ?? (font = new Font(FontFamily.GenericSansSerif, 8f)); }
            set { font = value; }
        }

        public AnnotationAnchorPoint AnchorPoint { get; set; }

        public AnnotationShapePosition ShapePosition { get; set; }

        public int Angle { get; set; }
    }

    /// <summary>The chart's annotation repository: every annotation made through it.</summary>
    public partial class AnnotationRepository : ItemList<TextAnnotation>
    {
        public TextAnnotation AddTextAnnotation()
        {
            return AddTextAnnotation(null);
        }

        public TextAnnotation AddTextAnnotation(string name)
        {
            TextAnnotation annotation = new TextAnnotation(name);
            items.Add(annotation);
            return annotation;
        }

        public void Clear()
        {
            items.Clear();
        }
    }

    public partial class AnnotationCollection : ItemList<TextAnnotation>
    {
        public int Add(TextAnnotation annotation)
        {
            items.Add(annotation);
            return items.Count - 1;
        }

        public void Clear()
        {
            items.Clear();
        }
    }

    public partial class AxisLabel
    {
        private Font font;

        public Font Font
        {
            get { return font ?? (font = new Font(FontFamily.GenericSansSerif, 8f)); }
            set { font = value; }
        }
    }

    public partial class AxisTitle
    {
        private Font font;

        public string Text { get; set; }

        public Font Font
        {
            get { return font ?? (font = new Font(FontFamily.GenericSansSerif, 8f)); }
            set { font = value; }
        }

        public DefaultBoolean Visibility { get; set; }

        public StringAlignment Alignment { get; set; }
    }

    /// <summary>The whole range of an axis (the values it can show).</summary>
    public partial class WholeAxisRange
    {
        public WholeAxisRange()
        {
            Auto = true;
        }

        public bool Auto { get; set; }

        public bool AlwaysShowZeroLevel { get; set; }

        public object MinValue { get; set; }

        public object MaxValue { get; set; }

        public double SideMarginsValue { get; set; }

        public void SetMinMaxValues(object minValue, object maxValue)
        {
            MinValue = minValue;
            MaxValue = maxValue;
        }
    }

    /// <summary>The visible range of an axis. While Auto is on it follows the axis's whole range.</summary>
    public partial class VisualAxisRange
    {
        private readonly WholeAxisRange whole;
        private object minValue;
        private object maxValue;

        internal VisualAxisRange(WholeAxisRange whole)
        {
            this.whole = whole;
            Auto = true;
        }

        public bool Auto { get; set; }

        public double SideMarginsValue { get; set; }

        public object MinValue
        {
            get { return Auto ? whole.MinValue : minValue; }
            set { minValue = value; }
        }

        public object MaxValue
        {
            get { return Auto ? whole.MaxValue : maxValue; }
            set { maxValue = value; }
        }
    }

    public partial class NumericScaleOptions
    {
        public double GridSpacing { get; set; }
    }

    public partial class GridLines
    {
        public bool Visible { get; set; }

        public bool MinorVisible { get; set; }
    }

    public abstract partial class AxisBase
    {
        private readonly AxisLabel label = new AxisLabel();
        private readonly AxisTitle title = new AxisTitle();
        private readonly WholeAxisRange wholeRange = new WholeAxisRange();
        private readonly VisualAxisRange visualRange;
        private readonly NumericScaleOptions numericScaleOptions = new NumericScaleOptions();
        private readonly GridLines gridLines = new GridLines();

        protected AxisBase()
        {
            visualRange = new VisualAxisRange(wholeRange);
        }

        public AxisLabel Label
        {
            get { return label; }
        }

        public AxisTitle Title
        {
            get { return title; }
        }

        public WholeAxisRange WholeRange
        {
            get { return wholeRange; }
        }

        public VisualAxisRange VisualRange
        {
            get { return visualRange; }
        }

        public NumericScaleOptions NumericScaleOptions
        {
            get { return numericScaleOptions; }
        }

        public GridLines GridLines
        {
            get { return gridLines; }
        }

        internal void Assign(AxisBase axis)
        {
            label.Font = axis.label.Font;
            title.Text = axis.title.Text;
            title.Font = axis.title.Font;
            title.Visibility = axis.title.Visibility;
            title.Alignment = axis.title.Alignment;
            wholeRange.Auto = axis.wholeRange.Auto;
            wholeRange.AlwaysShowZeroLevel = axis.wholeRange.AlwaysShowZeroLevel;
            wholeRange.SetMinMaxValues(axis.wholeRange.MinValue, axis.wholeRange.MaxValue);
            wholeRange.SideMarginsValue = axis.wholeRange.SideMarginsValue;
            visualRange.Auto = axis.visualRange.Auto;
            visualRange.SideMarginsValue = axis.visualRange.SideMarginsValue;
            visualRange.MinValue = axis.visualRange.MinValue;
            visualRange.MaxValue = axis.visualRange.MaxValue;
            numericScaleOptions.GridSpacing = axis.numericScaleOptions.GridSpacing;
            gridLines.Visible = axis.gridLines.Visible;
            gridLines.MinorVisible = axis.gridLines.MinorVisible;
        }
    }

    public partial class SwiftPlotDiagramAxisX : AxisBase
    {
    }

    public partial class SwiftPlotDiagramAxisY : AxisBase
    {
    }

    public partial class SwiftPlotDiagramSecondaryAxisY : SwiftPlotDiagramAxisY
    {
        public SwiftPlotDiagramSecondaryAxisY(string name)
        {
            Name = name;
        }

        public string Name { get; set; }
    }

    public partial class SwiftPlotDiagramSecondaryAxisYCollection : ItemList<SwiftPlotDiagramSecondaryAxisY>
    {
        public int Add(SwiftPlotDiagramSecondaryAxisY axis)
        {
            items.Add(axis);
            return items.Count - 1;
        }

        public void Clear()
        {
            items.Clear();
        }
    }

    public abstract partial class Diagram
    {
        /// <summary>Copies the other diagram's settings onto this one.</summary>
        public virtual void Assign(Diagram diagram)
        {
        }
    }

    public partial class SwiftPlotDiagram : Diagram
    {
        private readonly SwiftPlotDiagramAxisX axisX = new SwiftPlotDiagramAxisX();
        private readonly SwiftPlotDiagramAxisY axisY = new SwiftPlotDiagramAxisY();
        private readonly SwiftPlotDiagramSecondaryAxisYCollection secondaryAxesY = new SwiftPlotDiagramSecondaryAxisYCollection();

        public SwiftPlotDiagramAxisX AxisX
        {
            get { return axisX; }
        }

        public SwiftPlotDiagramAxisY AxisY
        {
            get { return axisY; }
        }

        public SwiftPlotDiagramSecondaryAxisYCollection SecondaryAxesY
        {
            get { return secondaryAxesY; }
        }

        public override void Assign(Diagram diagram)
        {
            SwiftPlotDiagram other = diagram as SwiftPlotDiagram;
            if (other == null)
            {
                return;
            }
            axisX.Assign(other.axisX);
            axisY.Assign(other.axisY);
            secondaryAxesY.Clear();
            foreach (SwiftPlotDiagramSecondaryAxisY axis in other.secondaryAxesY)
            {
                SwiftPlotDiagramSecondaryAxisY copy = new SwiftPlotDiagramSecondaryAxisY(axis.Name);
                copy.Assign(axis);
                secondaryAxesY.Add(copy);
            }
        }
    }

    public partial class ChartAppearance
    {
        public Color BackColor { get; set; }
    }

    /// <summary>The colours charts use when their palette name names no palette of their repository.</summary>
    internal static partial class DefaultPalette
    {
        internal static readonly Color[] Colors =
        {
            Color.FromArgb(0x4F, 0x81, 0xBD), Color.FromArgb(0xC0, 0x50, 0x4D), Color.FromArgb(0x9B, 0xBB, 0x59),
            Color.FromArgb(0x80, 0x64, 0xA2), Color.FromArgb(0x4B, 0xAC, 0xC6), Color.FromArgb(0xF7, 0x96, 0x46)
        };
    }
}
