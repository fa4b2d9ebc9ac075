/*
 * User control with a status label docked above a progress bar; callers drive it only through the
 * write-only FileName and Progress properties.
 */
namespace App
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;

    public class ProgressPanel : UserControl
    {
        private IContainer components;
        private Label statusLabel;
        private ProgressBar progressBar;

        public ProgressPanel()
        {
            this.InitializeComponent();
        }

        public string FileName
        {
            set
            {
                // Formats the localized message with the bar's Maximum (ProgressBar's default of
                // 100, never changed here) and the file name as its two arguments.
                this.statusLabel.Text = string.Format(Strings.BekleyinizDosyaGuncelleniyor, this.progressBar.Maximum, value);
            }
        }

        public int Progress
        {
            set
            {
                // ProgressBar throws ArgumentOutOfRangeException for values outside
                // Minimum..Maximum, 0..100 here.
                this.progressBar.Value = value;
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (this.components != null)
                {
                    this.components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.statusLabel = new Label();
            this.progressBar = new ProgressBar();
            base.SuspendLayout();
            this.statusLabel.Dock = DockStyle.Top;
            this.statusLabel.Location = new Point(0, 0);
            this.statusLabel.Name = "lbl_Status";
            this.statusLabel.Size = new Size(150, 13);
            this.statusLabel.TabIndex = 0;
            this.statusLabel.Text = "Bekleyiniz. Dosya güncelleniyor: {0}";
            this.statusLabel.TextAlign = ContentAlignment.MiddleCenter;
            this.progressBar.Dock = DockStyle.Fill;
            this.progressBar.Location = new Point(0, 13);
            this.progressBar.Name = "prg_ProgressIndicator";
            this.progressBar.Size = new Size(150, 17);
            this.progressBar.TabIndex = 1;
            base.AutoScaleDimensions = new SizeF(6f, 13f);
            base.AutoScaleMode = AutoScaleMode.Font;
            base.Controls.Add(this.progressBar);
            base.Controls.Add(this.statusLabel);
            base.Name = "CUpdateProgress";
            base.Size = new Size(150, 30);
            base.ResumeLayout(false);
        }
    }
}
