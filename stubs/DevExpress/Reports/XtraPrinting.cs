// Stand-in for DevExpress.XtraPrinting and DevExpress.XtraPrinting.BarCode (DevExpress): layout value types, the
// PDF image quality enum, barcode symbologies and the printing system that keeps what a report's CreateDocument printed.
// No renderer, no PDF export, no printing.
using System.Collections;
using System.Collections.Generic;
using DevExpress.Utils;

namespace DevExpress.XtraPrinting
{
    [System.Flags]
    public enum BorderSide
    {
        None = 0,
        Left = 1,
        Top = 2,
        Right = 4,
        Bottom = 8,
        All = Left | Top | Right | Bottom
    }

    public enum BorderDashStyle
    {
        Solid,
        Dot
    }

    public enum TextAlignment
    {
        TopLeft,
        MiddleLeft,
        MiddleCenter,
        MiddleRight
    }

    public enum PdfJpegImageQuality
    {
        Lowest,
        Low,
        Medium,
        High,
        Highest
    }

    public partial struct PaddingInfo
    {
        public PaddingInfo(int left, int right, int top, int bottom, float dpi)
        {
            Left = left;
            Right = right;
            Top = top;
            Bottom = bottom;
            Dpi = dpi;
        }

        public int Left { get; set; }

        public int Right { get; set; }

        public int Top { get; set; }

        public int Bottom { get; set; }

        public float Dpi { get; set; }
    }

    /// <summary>What one control showed on a page when the document was created.</summary>
    public partial class PrintedControl
    {
        public DevExpress.XtraReports.UI.XRControl Control { get; internal set; }

        public string Name { get; internal set; }

        public string Text { get; internal set; }

        public bool Visible { get; internal set; }

        /// <summary>Image path of a picture box; null for other controls.</summary>
        public string ImageUrl { get; internal set; }

        /// <summary>For a chart: its series (copies, with their points) as they stood after PrintOnPage.</summary>
        public List<DevExpress.XtraCharts.Series> Series { get; internal set; }
    }

    /// <summary>One page of a created document: the controls printed on it, in print order.</summary>
    public partial class Page
    {
        private readonly List<PrintedControl> controls = new List<PrintedControl>();

        public int Index { get; internal set; }

        public List<PrintedControl> Controls
        {
            get { return controls; }
        }
    }

    public partial class PageList : ItemList<Page>
    {
        public void Clear()
        {
            items.Clear();
        }

        internal void Add(Page page)
        {
            items.Add(page);
        }
    }

    public partial class PrintingSystem
    {
        private readonly PageList pages = new PageList();

        public PageList Pages
        {
            get { return pages; }
        }
    }
}

namespace DevExpress.XtraPrinting.BarCode
{
    public abstract partial class BarCodeGeneratorBase
    {
    }

    public partial class Code128Generator : BarCodeGeneratorBase
    {
    }

    public enum QRCodeCompactionMode
    {
        Byte
    }

    public enum QRCodeErrorCorrectionLevel
    {
        Q
    }

    public enum QRCodeVersion
    {
        AutoVersion,
        Version1
    }

    public partial class QRCodeGenerator : BarCodeGeneratorBase
    {
        public QRCodeCompactionMode CompactionMode { get; set; }

        public QRCodeErrorCorrectionLevel ErrorCorrectionLevel { get; set; }

        public QRCodeVersion Version { get; set; }
    }
}
