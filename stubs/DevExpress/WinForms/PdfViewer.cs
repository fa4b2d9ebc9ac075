// Stand-in for DevExpress.XtraPdfViewer (DevExpress): a viewer that holds the PDF file it is given and
// renders nothing.
using System.IO;
using System.Windows.Forms;

namespace DevExpress.XtraPdfViewer
{
    public enum PdfZoomMode
    {
        Custom,
        ActualSize,
        FitToWidth,
        FitToPage,
        PageLevel
    }

    public partial class PdfViewer : Control
    {
        public PdfZoomMode ZoomMode { get; set; }

        /// <summary>The path of the loaded file.</summary>
        public string DocumentFilePath { get; private set; }

        /// <summary>The bytes of the loaded file.</summary>
        public byte[] Document { get; private set; }

        public void LoadDocument(string path)
        {
            Document = File.ReadAllBytes(path);
            DocumentFilePath = path;
        }
    }
}
