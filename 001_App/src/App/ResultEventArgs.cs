/*
 * Event data reporting an outcome as a success flag plus an Exception; the constructor sets both,
 * and the public properties only read them.
 */
namespace App
{
    using System;

    internal class ResultEventArgs : EventArgs
    {
        internal bool succeeded;
        internal Exception error;

        public ResultEventArgs(bool succeeded, Exception error)
        {
            this.succeeded = succeeded;
            this.error = error;
        }

        public bool Succeeded
        {
            get
            {
                return this.succeeded;
            }
        }

        public Exception Error
        {
            get
            {
                return this.error;
            }
        }
    }
}
