namespace App
{
    partial class UpdateNotifierForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                // A visible icon's finalizer would talk to the closed display connection.
                notifyIcon1.Visible = false;
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(UpdateNotifierForm));
            this.ListView = new System.Windows.Forms.ListView();
            this.columnHeader1 = new System.Windows.Forms.ColumnHeader();
            this.columnHeader2 = new System.Windows.Forms.ColumnHeader();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.islemMenu = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.gormezdenGelToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.aktarToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.cikisToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.notifyIcon1 = new System.Windows.Forms.NotifyIcon(this.components);
            this.fadeOutTimer = new System.Windows.Forms.Timer(this.components);
            this.panel1 = new System.Windows.Forms.Panel();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.autoHideTimer = new System.Windows.Forms.Timer(this.components);
            this.progressPanel = new ProgressPanel();
            this.islemMenu.SuspendLayout();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ListView
            // 
            this.ListView.Activation = System.Windows.Forms.ItemActivation.OneClick;
            this.ListView.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid;
            this.ListView.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader1,
            this.columnHeader2});
            this.ListView.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable;
            this.ListView.HotTracking = true;
            this.ListView.HoverSelection = true;
            this.ListView.LabelEdit = true;
            this.ListView.Location = new System.Drawing.Point(0, 0);
            this.ListView.MultiSelect = false;
            this.ListView.Name = "ListView";
            this.ListView.Scrollable = false;
            this.ListView.ShowItemToolTips = true;
            this.ListView.Size = new System.Drawing.Size(400, 570);
            this.ListView.SmallImageList = this.imageList1;
            this.ListView.TabIndex = 2;
            this.ListView.UseCompatibleStateImageBehavior = false;
            this.ListView.View = System.Windows.Forms.View.Details;
            this.ListView.VirtualListSize = 1;
            this.ListView.MouseLeave += new System.EventHandler(this.ListView_MouseLeave);
            this.ListView.MouseEnter += new System.EventHandler(this.ListView_MouseEnter);
            // 
            // columnHeader1
            // 
            this.columnHeader1.Text = "ValneLix Lab. İnternet Güncelleme";
            this.columnHeader1.Width = 260;
            // 
            // columnHeader2
            // 
            this.columnHeader2.Text = "Tarih/Saat";
            this.columnHeader2.Width = 130;
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
            this.imageList1.Images.SetKeyName(0, "information.png");
            this.imageList1.Images.SetKeyName(1, "warning.png");
            this.imageList1.Images.SetKeyName(2, "error.png");
            this.imageList1.Images.SetKeyName(3, "LabStatus.ico");
            this.imageList1.Images.SetKeyName(4, "Update.ico");
            // 
            // islemMenu
            // 
            this.islemMenu.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.gormezdenGelToolStripMenuItem,
            this.aktarToolStripMenuItem,
            this.cikisToolStripMenuItem});
            this.islemMenu.Name = "azaltmaMenu";
            this.islemMenu.Size = new System.Drawing.Size(114, 70);
            // 
            // gormezdenGelToolStripMenuItem
            // 
            this.gormezdenGelToolStripMenuItem.Name = "gormezdenGelToolStripMenuItem";
            this.gormezdenGelToolStripMenuItem.Size = new System.Drawing.Size(113, 22);
            this.gormezdenGelToolStripMenuItem.Text = "Gay&ret";
            this.gormezdenGelToolStripMenuItem.Click += new System.EventHandler(this.gormezdenGelToolStripMenuItem_Click);
            // 
            // aktarToolStripMenuItem
            // 
            this.aktarToolStripMenuItem.Name = "aktarToolStripMenuItem";
            this.aktarToolStripMenuItem.Size = new System.Drawing.Size(113, 22);
            this.aktarToolStripMenuItem.Text = "&Tümünü Gor. Geldi İşaretle";
            this.aktarToolStripMenuItem.ToolTipText = StringDecryptor.Get(588);
            this.aktarToolStripMenuItem.Click += new System.EventHandler(this.aktarToolStripMenuItem_Click);
            // 
            // cikisToolStripMenuItem
            // 
            this.cikisToolStripMenuItem.Name = "cikisToolStripMenuItem";
            this.cikisToolStripMenuItem.Size = new System.Drawing.Size(113, 22);
            this.cikisToolStripMenuItem.Text = "Tüm&ünü Temizle [x]";
            this.cikisToolStripMenuItem.Click += new System.EventHandler(this.cikisToolStripMenuItem_Click);
            // 
            // notifyIcon1
            // 
            this.notifyIcon1.ContextMenuStrip = this.islemMenu;
            this.notifyIcon1.Icon = ((System.Drawing.Icon)(resources.GetObject("notifyIcon1.Icon")));
            this.notifyIcon1.Visible = true;
            this.notifyIcon1.MouseDoubleClick += new System.Windows.Forms.MouseEventHandler(this.notifyIcon1_MouseDoubleClick);
            // 
            // fadeOutTimer
            // 
            this.fadeOutTimer.Tick += new System.EventHandler(this.fadeOutTimer_Tick);
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.progressPanel);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel1.Location = new System.Drawing.Point(0, 570);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(400, 30);
            this.panel1.TabIndex = 3;
            // 
            // toolTip1
            // 
            this.toolTip1.IsBalloon = true;
            // 
            // autoHideTimer
            // 
            this.autoHideTimer.Enabled = true;
            this.autoHideTimer.Interval = 3000;
            this.autoHideTimer.Tick += new System.EventHandler(this.autoHideTimer_Tick);
            // 
            // progressPanel
            // 
            this.progressPanel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.progressPanel.Location = new System.Drawing.Point(0, 0);
            this.progressPanel.Name = StringDecryptor.Get(657);
            this.progressPanel.Size = new System.Drawing.Size(400, 30);
            this.progressPanel.TabIndex = 0;
            // 
            // UpdateNotifierForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(400, 600);
            this.ContextMenuStrip = this.islemMenu;
            this.ControlBox = false;
            this.Controls.Add(this.ListView);
            this.Controls.Add(this.panel1);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(162)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.MaximizeBox = false;
            this.MaximumSize = new System.Drawing.Size(400, 600);
            this.MinimizeBox = false;
            this.MinimumSize = new System.Drawing.Size(400, 600);
            this.Name = "GuncellemeForm";
            this.ShowIcon = false;
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = StringDecryptor.Get(714);
            this.Deactivate += new System.EventHandler(this.GuncellemeForm_Deactivate);
            this.Load += new System.EventHandler(this.GuncellemeForm_Load);
            this.islemMenu.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.ListView ListView;
        private System.Windows.Forms.ColumnHeader columnHeader1;
        private System.Windows.Forms.ImageList imageList1;
        private System.Windows.Forms.ColumnHeader columnHeader2;
        private System.Windows.Forms.ContextMenuStrip islemMenu;
        private System.Windows.Forms.ToolStripMenuItem gormezdenGelToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem aktarToolStripMenuItem;
        private System.Windows.Forms.NotifyIcon notifyIcon1;
        private System.Windows.Forms.Timer fadeOutTimer;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.ToolStripMenuItem cikisToolStripMenuItem;
        private System.Windows.Forms.ToolTip toolTip1;
        private System.Windows.Forms.Timer autoHideTimer;
        private ProgressPanel progressPanel;
    }
}
