// Stand-in for the outside scanning library's scan dialog (ScannerForm) and its option types (ArchiveTypes),
// as 003_Lookup calls them. No scanner can be reached here: the dialog shows the job it was given and closes.
using System.Drawing;
using System.Windows.Forms;

public static partial class ArchiveTypes
{
    public enum ScanMode
    {
    }

    public enum Yazilimlar
    {
    }

    public enum OutputKind
    {
    }
}

public partial class ScannerForm : Form
{
    public ScannerForm(int documentId, ArchiveTypes.ScanMode mode, string server, string folder, bool duplex,
        ArchiveTypes.Yazilimlar software, ArchiveTypes.OutputKind output, string fileName, string licenceDate)
    {
        Text = "Tarayıcı";
        ClientSize = new Size(320, 140);
        var job = new Label
        {
            Dock = DockStyle.Fill,
            Text = string.Join("\r\n", documentId, mode, server, folder, duplex, software, output, fileName, licenceDate)
        };
        var close = new Button { Text = "Kapat", Dock = DockStyle.Bottom, DialogResult = DialogResult.Cancel };
        Controls.Add(job);
        Controls.Add(close);
        CancelButton = close;
    }
}
