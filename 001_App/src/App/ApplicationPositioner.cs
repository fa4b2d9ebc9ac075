namespace App
{
    using System.Drawing;
    using System.Windows.Forms;

    public static class ApplicationPositioner
    {
        /// <summary>
        /// Puts the form in the bottom-right corner of the working area of its screen.
        /// </summary>
        public static void PositionWindowAtBottomRight(Form form)
        {
            Rectangle alan = Screen.FromControl(form).WorkingArea;
            form.Location = new Point(alan.Right - form.Width, alan.Bottom - form.Height);
        }
    }
}
