namespace App
{
    using System;
    using System.Windows.Forms;

    internal static class Program
    {
        [STAThread]
        private static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            UpdateNotifierForm frm = new UpdateNotifierForm();
            // Set before the form loads: Load starts the first sync, which writes to the form.
            LabDataSync.MainForm = frm;
            Application.Run(frm);
            // A sync still running on its worker would keep Mono from exiting.
            Environment.Exit(0);
        }
    }
}
