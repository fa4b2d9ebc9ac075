/*
 * A borderless tray window that runs a recurring data sync in the background and lists the alerts
 * it receives. Load sets up the timers, then starts a helper thread that marshals back to the
 * form's thread, records stats and starts the BackgroundWorker. The worker runs the sync, and its
 * completion re-arms a five-minute timer whose ticks start the next sync. While the worker is busy
 * or the helper thread is alive, no new sync starts. Progress, status and alert calls from other
 * threads are queued onto the form's thread. The tray icon, the menu and an auto-hide timer all
 * share one show/fade toggle.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.SqlClient;
using System.Linq;
using System.Windows.Forms;
using System.Threading;

namespace App
{
    public partial class UpdateNotifierForm : Form
    {
        // Constants
        private const int ExpiryTimerInterval = 300000;
        private const string Colomn1Name = "ValneLix Lab. İnternet Güncelleme";
        // Variables
        private readonly System.Timers.Timer Timer = new System.Timers.Timer();    //zamanlayıcı
        /// <summary>
        /// Short-lived helper thread. Its IsAlive, together with the worker's IsBusy, is the test
        /// for "a sync is running or starting".
        /// </summary>
        private Thread _dataCheckThread;
        private readonly BackgroundWorker _dataCheckBackgroundWorker = new BackgroundWorker();
        /// <summary>
        /// Holds every alert accepted by AddItemToList. This class never removes entries; the list
        /// view shows only the top 100.
        /// </summary>
        private readonly List<TrayItem> _toalertList = new List<TrayItem>();
        // Methods
        public UpdateNotifierForm()
        {
            InitializeComponent();
            // Load positions the window again from the primary screen's working area.
            ApplicationPositioner.PositionWindowAtBottomRight(this);
        }

        /// <summary>
        /// Called only from Load and the manual menu click, both on the form's thread. The busy
        /// test and the assignment below therefore cannot interleave between two callers.
        /// </summary>
        private void InitializeDataCheckThread()
        {
            // Declared outside the try so the catch can report it.
            Thread thread = null;
            try
            {
                if (!_dataCheckBackgroundWorker.IsBusy
                    && (_dataCheckThread == null || !_dataCheckThread.IsAlive))
                {
                    thread = new Thread(CheckForData);
                    // A background thread does not keep the process alive at exit.
                    thread.IsBackground = true;
                    // Stored before Start so a second call already sees a live thread.
                    this._dataCheckThread = thread;
                    _dataCheckThread.Start();
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, thread);
                throw;
            }
        }

        public void SetProgress(int value)
        {
            // Called from the sync's worker thread: the control is changed on its own thread.
            if (InvokeRequired)
            {
                if (!IsDisposed)
                {
                    // BeginInvoke queues the call without waiting. Calls made after disposal are
                    // dropped silently.
                    BeginInvoke(new Action<int>(SetProgress), value);
                }
                return;
            }
            try
            {
                progressPanel.Progress = value;
                // Zero also empties the file name. For example, SetStatusText("x") followed by
                // SetProgress(0) leaves the status blank.
                if (value == 0)
                {
                    progressPanel.FileName = "";
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, value);
                throw;
            }
        }

        public void SetStatusText(string value)
        {
            // Called from the sync's worker thread: the control is changed on its own thread.
            if (InvokeRequired)
            {
                if (!IsDisposed)
                {
                    BeginInvoke(new Action<string>(SetStatusText), value);
                }
                return;
            }
            try
            {
                progressPanel.FileName = value;
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, value);
                throw;
            }
        }

        // Stuff to do when a new alert has arrived
        public void AddItemToList(TrayItem feed)
        {
            // Called from the sync's worker thread: the control is changed on its own thread.
            if (InvokeRequired)
            {
                if (!IsDisposed)
                {
                    BeginInvoke(new Action<TrayItem>(AddItemToList), feed);
                }
                return;
            }
            System.Windows.Forms.ToolTipIcon ballonTipIcon = default;
            List<ListViewItem> latestAlertsListViewItemList = null;
            TrayItem alert = null;
            ListViewItem li = null;
            ListViewItem.ListViewSubItem s = null;

            try
            {
                notifyIcon1.BalloonTipTitle = StringDecryptor.Get(1);

                // Critical alerts that want a balloon get the Error icon directly, skipping the
                // switch and the DoEvents below.
                if (feed.ImageIndex == Priority.Critical && feed.ShowToolTipBalon)
                {
                    notifyIcon1.ShowBalloonTip(1000, StringDecryptor.Get(1), feed.Islem, ToolTipIcon.Error);
                }
                else if (feed.ShowToolTipBalon)
                {
                    switch (feed.ImageIndex)
                    {
                        case Priority.None:
                        case Priority.Low:
                        case Priority.Medium:
                            ballonTipIcon = ToolTipIcon.Info;
                            break;

                        case Priority.High:
                            ballonTipIcon = ToolTipIcon.Warning;
                            break;

                        case Priority.Critical:
                            ballonTipIcon = ToolTipIcon.Error;
                            break;

                        default:
                            // Any ImageIndex value outside the known cases throws, and the alert
                            // is then not added to the list.
                            throw new SwitchStatementCaseNullValueException(
                                StringDecryptor.Get(64),
                                feed.ImageIndex,
                                StringDecryptor.Get(95));
                    }

                    // The balloon gets a 1000 ms timeout. DoEvents pumps messages so the balloon
                    // appears before the list is rebuilt.
                    notifyIcon1.ShowBalloonTip(1000, StringDecryptor.Get(1), feed.Islem, ballonTipIcon);
                    Application.DoEvents();
                }
                // Kayıda girilsin
                _toalertList.Add(feed);
                // The feed is already in _toalertList, so it stays there even if building the view
                // below throws.
                latestAlertsListViewItemList = new List<ListViewItem>();
                // OrderByDescending is stable, so alerts with equal IconIndex keep arrival order.
                // For example, A(3), B(1), C(3) show as A, C, B. Of 150 alerts, only the first 100
                // in that order appear.
                IEnumerable<TrayItem> enumerate = _toalertList.OrderByDescending(TrayItem_Weight_Get).Take(100);

                foreach (var item in enumerate)
                {
                    alert = item;
                    li = new ListViewItem();
                    li.Text = alert.Islem;
                    li.ToolTipText = alert.Islem;
                    li.Tag = alert.Islem;

                    s = new ListViewItem.ListViewSubItem();
                    // The second column shows CreatedAt, formatted with a format string from
                    // StringDecryptor.
                    s.Text = alert.CreatedAt.ToString(StringDecryptor.Get(170));
                    li.SubItems.Add(s);
                    latestAlertsListViewItemList.Add(li);
                }
                // The whole view is rebuilt on every call rather than appended to.
                ListView.Items.Clear();
                ListView.Items.AddRange(latestAlertsListViewItemList.ToArray());
                Application.DoEvents();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, feed, ballonTipIcon, latestAlertsListViewItemList, alert, li, s);
                throw;
            }
        }

        private void GuncellemeForm_Deactivate(object sender, EventArgs e)
        {
        }

        private void GuncellemeForm_Load(object sender, EventArgs e)
        {
            // Declared outside the try so the catch can report it.
            System.Drawing.Point location = default;
            try
            {
                // Default interval
                Timer.Interval = ExpiryTimerInterval;
                // The handler is attached here, but the timer is not started yet.
                Timer.Elapsed += Timer_Elapsed;
                // The fade steps every 5 ms. The designer's 3000 ms auto-hide interval is replaced
                // by 10 seconds.
                fadeOutTimer.Interval = 5;
                autoHideTimer.Interval = 10000;

                // Frame the window
                location = new System.Drawing.Point();
                // The window's right and bottom edges meet the working area's size. For example, a
                // 1920x1040 area and a 400x600 form give (1520, 440).
                location.X = Screen.PrimaryScreen.WorkingArea.Width - this.Width;
                location.Y = Screen.PrimaryScreen.WorkingArea.Height - this.Height;
                Location = location;

                // Wired once here; Load runs once per form, so the handlers are not doubled.
                _dataCheckBackgroundWorker.DoWork += new DoWorkEventHandler(feedBackgroundWorker_DoWork);
                _dataCheckBackgroundWorker.RunWorkerCompleted += new RunWorkerCompletedEventHandler(feedBackgroundWorker_RunWorkerCompleted);

                Application.DoEvents();
                // Starts the first sync immediately instead of waiting for a timer tick.
                InitializeDataCheckThread();
                Application.DoEvents();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e, location);
                throw;
            }
        }

        /// <summary>
        /// Periodic tick from the System.Timers.Timer. No SynchronizingObject is set here, so it
        /// arrives on a thread-pool thread and is passed to the form's thread, where the manual
        /// trigger also checks and starts the worker. If a sync is still running or being started,
        /// the timer is stopped rather than left to fire again; RunWorkerCompleted starts it once
        /// that sync ends.
        /// </summary>
        private void Timer_Elapsed(object sender, System.Timers.ElapsedEventArgs e)
        {
            if (InvokeRequired)
            {
                if (!IsDisposed)
                {
                    // Invoke blocks this pool thread until the form's thread has handled the tick.
                    // An exception thrown there comes back to this thread.
                    Invoke(new System.Timers.ElapsedEventHandler(Timer_Elapsed), sender, e);
                }
                return;
            }
            try
            {
                if (_dataCheckBackgroundWorker.IsBusy || (_dataCheckThread != null && _dataCheckThread.IsAlive))
                {
                    Timer.Stop();
                    return;
                }

                // Runs synchronously on the form's thread before the worker starts. If it throws,
                // no sync starts and the timer keeps running.
                SqlWrapperAlert10SaniyeDe10DbBirKereDurumKontrol.LabDurumKontrolEt();
                // This path does not stop the timer itself; DoWork does that on the worker thread.
                _dataCheckBackgroundWorker.RunWorkerAsync();
            }
            catch (Exception ex1)
            {
                ExceptionLogger.ReportError(ex1, this, sender, e);
                throw;
            }
        }

        private void CheckForData()
        {
            // Runs on its own thread: the menu item and the worker are handled on the form's
            // thread, so the worker's completion comes back there. Invoke keeps this thread alive
            // until the worker has started, which the busy checks rely on.
            if (InvokeRequired)
            {
                if (!IsDisposed)
                {
                    Invoke(new MethodInvoker(CheckForData));
                }
                return;
            }
            // Declared outside the try so the outer catch can report them.
            System.Data.SqlClient.SqlException sqlEx = default;
            Exception ex = default;
            long? labId = default;
            try
            {
                // Stopped while a sync is being set up; RunWorkerCompleted restarts it.
                Timer.Stop();
                // The manual trigger stays disabled until RunWorkerCompleted re-enables it.
                aktarToolStripMenuItem.Enabled = false;
                aktarToolStripMenuItem.ToolTipText = StringDecryptor.Get(209);

                try
                {
                    // A failure recording the stats is logged and swallowed, so the sync below
                    // still starts.
                    SqlWrapperGuncellemeWebFormuDatalariniKaydet.InserUpdateStats(2, null);
                }
                catch (SqlException exSql)
                {
                    sqlEx = exSql;
                    LabDataSync.LogError(string.Format(StringDecryptor.Get(290), sqlEx.Message), true);
                }
                catch (Exception exRegular)
                {
                    ex = exRegular;
                    LogHelper.Error(ex, labId, new string[0]);
                    LabDataSync.LogError(ex.Message, true);
                }

                // Started from the form's thread, so RunWorkerCompleted is raised back on this
                // thread.
                _dataCheckBackgroundWorker.RunWorkerAsync();
            }
            catch (Exception ex2)
            {
                ExceptionLogger.ReportError(ex2, this, sqlEx, ex);
                throw;
            }
        }

        /// <summary>
        /// Runs after every sync, failed or successful, so the menu and timer are always restored.
        /// </summary>
        private void feedBackgroundWorker_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            long? labId = default;
            try
            {
                // An exception thrown from DoWork, after ReportError and rethrow there, arrives
                // here as e.Error.
                if (e.Error != null)
                {
                    LogHelper.Error(e.Error, labId, new string[0]);
                    LabDataSync.LogError(e.Error.Message, false);
                }

                aktarToolStripMenuItem.Enabled = true;
                aktarToolStripMenuItem.ToolTipText = "";
                // Re-arms the cycle: the next tick comes five minutes after this point.
                Timer.Enabled = true;
                Timer.Start();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        private void feedBackgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            try
            {
                // Covers the Timer_Elapsed path, which starts the worker without stopping the
                // timer.
                Timer.Stop();
                // The sync runs on the worker's pool thread, so any form calls it makes need the
                // Invoke checks above.
                LabDataSync.RunSync();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        /// <summary>
        /// Shared toggle for the menu, the tray double-click and the auto-hide timer.
        /// </summary>
        private void gormezdenGelToolStripMenuItem_Click(object sender, EventArgs e)
        {
            try
            {
                if (Visible)
                {
                    // When visible, it fades out and stops the auto-hide timer, so that timer
                    // cannot fire the toggle again and re-show the window.
                    fadeOutTimer.Enabled = true;
                    fadeOutTimer.Start();
                    autoHideTimer.Stop();
                    gormezdenGelToolStripMenuItem.Text = StringDecryptor.Get(333);
                    return;
                }

                // When hidden, it shows the window and starts the 10-second auto-hide, which later
                // calls back here to fade.
                Show();
                autoHideTimer.Enabled = true;
                autoHideTimer.Start();
                gormezdenGelToolStripMenuItem.Text = "Gay&ret";
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        private void fadeOutTimer_Tick(object sender, EventArgs e)
        {
            try
            {
                if (Visible)
                {
                    // Each tick takes 0.01 off, so a fade from full opacity takes about 100 ticks.
                    Opacity = Opacity - 0.01;
                    if (Opacity == 0d)
                    {
                        Hide();
                        // Opacity is restored after hiding so the next Show is fully opaque.
                        Opacity = 1d;
                        fadeOutTimer.Stop();
                    }
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        private void aktarToolStripMenuItem_Click(object sender, EventArgs e)
        {
            try
            {
                // Ignored while a sync is running or starting; the item is also disabled then.
                InitializeDataCheckThread();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            try
            {
                // Only Ctrl+Shift+Alt+F4 closes the window; ControlBox is off and the border is
                // none.
                if (keyData == (Keys.F4 | Keys.Shift | Keys.Control | Keys.Alt))
                {
                    Close();
                    return false;
                }

                return base.ProcessCmdKey(ref msg, keyData);
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, msg, keyData);
                throw;
            }
        }

        private void notifyIcon1_MouseDoubleClick(object sender, MouseEventArgs e)
        {
            try
            {
                gormezdenGelToolStripMenuItem_Click(sender, e);
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        private void autoHideTimer_Tick(object sender, EventArgs e)
        {
            try
            {
                // After ten seconds of being shown, this fades the window through the same toggle.
                gormezdenGelToolStripMenuItem_Click(sender, e);
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        private void ListView_MouseEnter(object sender, EventArgs e)
        {
            try
            {
                // Hovering the list pauses auto-hide. Leaving restarts it, giving a fresh ten
                // seconds.
                autoHideTimer.Stop();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        private void ListView_MouseLeave(object sender, EventArgs e)
        {
            try
            {
                autoHideTimer.Start();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        private void cikisToolStripMenuItem_Click(object sender, EventArgs e)
        {
            try
            {
                // Closing disposes the form, and Dispose hides the tray icon first.
                Close();
            }
            catch (Exception ex)
            {
                ExceptionLogger.ReportError(ex, this, sender, e);
                throw;
            }
        }

        /// <summary>
        /// The sort key for the alert list; a higher IconIndex sorts first.
        /// </summary>
        private static int TrayItem_Weight_Get(TrayItem item)
        {
            try
            {
                return item.IconIndex;
            }
            catch (Exception ex)
            {
                // Static, so there is no form instance to pass to the report.
                ExceptionLogger.ReportErrorNoUpdate(ex, item);
                throw;
            }
        }
    }
}
