namespace App
{
    using System;
    using System.IO;
    using System.Linq;

    /// <summary>
    /// Writes an exception, the object it came from and the failing method's values to App.log
    /// beside the program. It never throws, because every caller rethrows right after it.
    /// </summary>
    public static class ExceptionLogger
    {
        public static void ReportError(Exception ex, object kaynak, params object[] degerler)
        {
            Kaydet(ex, kaynak, degerler);
        }

        public static void ReportErrorNoUpdate(Exception ex, params object[] degerler)
        {
            Kaydet(ex, null, degerler);
        }

        public static void LogException(Exception ex, object kaynak, params object[] degerler)
        {
            Kaydet(ex, kaynak, degerler);
        }

        public static void LogExceptionWithParameters(Exception ex, object kaynak, params object[] degerler)
        {
            Kaydet(ex, kaynak, degerler);
        }

        internal static void Kaydet(Exception ex, object kaynak, object[] degerler)
        {
            try
            {
                string satir = String.Format("{0:yyyy-MM-dd HH:mm:ss} {1} [{2}] {3}{4}",
                    DateTime.Now, kaynak, String.Join("; ", (degerler ?? new object[0]).Select(d => Convert.ToString(d))), ex, Environment.NewLine);
                File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "App.log"), satir);
            }
            catch (Exception)
            {
            }
        }
    }
}
