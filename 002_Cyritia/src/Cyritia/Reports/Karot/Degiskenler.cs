using System;

namespace DatabaseHelper
{
    /// <summary>
    /// Values of the running system that the reports print.
    /// </summary>
    public static class Degiskenler
    {
        /// <summary>Today's date as the reports print it (dd.MM.yyyy).</summary>
        public static string SistemTarihi
        {
            get { return DateTime.Today.ToString("dd.MM.yyyy"); }
        }
    }
}
