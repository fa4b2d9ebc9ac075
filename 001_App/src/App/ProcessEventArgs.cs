/*
 * Event data that pairs a Process with an Exception and carries a Handled flag that any handler
 * can change on the shared instance.
 */
namespace App
{
    using System;
    using System.Diagnostics;

    internal class ProcessEventArgs : EventArgs
    {
        internal Process process;
        internal Exception error;
        /// <summary>
        /// Starts true, so Handled reports true unless some handler sets it to false.
        /// </summary>
        internal bool handled = true;

        internal ProcessEventArgs(Process process, Exception error)
        {
            this.process = process;
            this.error = error;
        }

        public Process Process
        {
            get
            {
                return this.process;
            }
        }

        public Exception Error
        {
            get
            {
                return this.error;
            }
        }

        public bool Handled
        {
            get
            {
                return this.handled;
            }
            set
            {
                this.handled = value;
            }
        }
    }
}
