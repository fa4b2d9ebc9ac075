/*
 * Appends error text to a fixed log file and enriches exceptions with the last recorded error
 * before passing them on. The string overload writes the local file. The Exception extension first
 * attaches error context, then calls that overload and ExceptionDataSetter.WriteLog.
 */
using System;
using System.IO;
using System.Windows.Forms;
using CommonUtilities;

namespace Helpers
{
    public static class Logger
    {

        /// <summary>
        /// Names a file called "Log", without extension, in the application startup folder; it is
        /// fixed when the class initializes.
        /// </summary>
        public static readonly string LogFilePath = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "Log");

        static public void WriteLog(string e)
        {

            StreamWriter yolW = null;

            string log = null;

            Exception myex = null;

            try
            {


                // AppendText creates the file when it does not exist and otherwise appends to it.
                yolW = File.AppendText(LogFilePath);

                // Uses the code from ReportSettings.LastError, or a fixed placeholder when none is
                // set, followed by the given text and the current stack trace.
                log = string.Format("Hata Mesajı: {0} İnner Ex: {1} Tip: {2} Stacktrace: {3}", ReportSettings.LastError != null ? ReportSettings.LastError.Code : "HATA KODU YOK", e, Environment.StackTrace, Environment.NewLine);


                yolW.WriteLine(log);

                yolW.Dispose();

                yolW.Close();

            }
            catch (Exception ex)
            {
                myex = ex;

                // A failure to open or write the file goes to FallbackLogger together with the
                // original text, so it is not raised to the caller.
                FallbackLogger.Write(ExceptionFormatter.Format(myex, 0, false) + Environment.NewLine + e);
            }



        }


        static public void WriteLog(this Exception e)
        {
            if (ReportSettings.LastError != null)
            {
                ExceptionDataSetter.SetData(ResourceStrings.GetMessage(123), ReportSettings.LastError.Code);
                ExceptionDataSetter.SetData(ResourceStrings.GetMessage(53017), ReportSettings.LastError.Message);
            }

            if (ReportSettings.LastErrorTime.HasValue)
            {
                string key = ResourceStrings.GetMessage(53028);

                ExceptionDataSetter.SetData(key, ReportSettings.LastErrorTime.Value.ToString(ResourceStrings.GetMessage(53053)));
            }
            else
            {
                // Stores a resource message under the same key when no time is recorded, so the
                // time entry is present either way.
                ExceptionDataSetter.SetData(ResourceStrings.GetMessage(53028), ResourceStrings.GetMessage(53074));
            }

            WriteLog(ExceptionFormatter.Format(e, 0, false) + Environment.NewLine);

            if (ReportSettings.LastError != null)
            {
                // Passes -1 when a last error exists and an empty long? otherwise.
                ExceptionDataSetter.WriteLog(e, "", new long?(-1), new string[0]);
                return;
            }

            ExceptionDataSetter.WriteLog(e, "", new long?(), new string[0]);
        }




    }


}
