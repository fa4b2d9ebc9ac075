/*
 * Paints a progress bar itself when visual-style rendering is supported: the themed track, a
 * filled chunk area proportional to Value over Maximum, and a bold centred percentage. Description
 * only stores a string; the painting does not draw it.
 */
namespace App
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;

    public class DescriptiveProgressBar : ProgressBar
    {
        private string description;

        public DescriptiveProgressBar ()
        {
            if (ProgressBarRenderer.IsSupported)
            {
                // UserPaint makes the control raise OnPaint instead of letting the native bar draw
                // itself.
                this.SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint, true); // double buffering
            }
        }

        public string Description
        {
            get
            {
                return this.description;
            }
            set
            {
                this.description = value;
            }
        }

        protected override void OnPaint (PaintEventArgs e)
        {
            if (ProgressBarRenderer.IsSupported)
            {
                Rectangle bounds = this.ClientRectangle;
                Graphics graphics = e.Graphics;
                ProgressBarRenderer.DrawHorizontalBar(graphics, bounds);
                // Shrinks the area by 3 pixels per side so the chunks sit inside the track border.
                bounds.Inflate(-3, -3);
                if (this.Value > 0)
                {
                    // Fill width is the share of the inner width, e.g. Value 50, Maximum 100,
                    // width 200 gives 100 pixels.
                    Rectangle chunks = new Rectangle(bounds.X, bounds.Y, (int) Math.Round((float) this.Value / (float) this.Maximum * bounds.Width), bounds.Height);
                    ProgressBarRenderer.DrawHorizontalChunks(graphics, chunks);
                }
                // The "0" format rounds to a whole number, so 33.3 shows as "33%".
                string text = string.Format("{0:0}%", (float) this.Value / (float) this.Maximum * 100);
                using (Font font = new Font(this.Font, FontStyle.Bold))
                {
                    SizeF size = graphics.MeasureString(text, font);
                    Point location = new Point((int) (bounds.Width - size.Width) / 2, Convert.ToInt32(bounds.Height / 2 - size.Height / 2f) + 4);
                    graphics.DrawString(text, font, Brushes.Black, location);
                }
            }
            // Still raises the Paint event for any subscribers.
            base.OnPaint(e);
        }
    }
}
