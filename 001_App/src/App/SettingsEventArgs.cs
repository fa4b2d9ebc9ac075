/*
 * Event data holding a string-to-string settings dictionary and an Exception, both set by the
 * constructor and exposed through read-only properties.
 */
namespace App
{
    using System;
    using System.Collections.Generic;

    internal class SettingsEventArgs : EventArgs
    {
        internal Dictionary<string, string> settings;
        internal Exception error;

        internal SettingsEventArgs(Dictionary<string, string> settings, Exception error)
        {
            this.settings = settings;
            this.error = error;
        }

        public Dictionary<string, string> Settings
        {
            get
            {
                // Returns the instance it was given, so changes to its entries show in the
                // caller's dictionary too.
                return this.settings;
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
