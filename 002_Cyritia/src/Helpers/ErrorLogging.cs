using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using CommonUtilities;

namespace Helpers
{
    /// <summary>
    /// Context for the error log: values attached to one exception (its Data), values that go with every following
    /// entry (SetData without an exception), and the second log sink (WriteLog).
    /// </summary>
    public static class ExceptionDataSetter
    {
        private static readonly Dictionary<string, object> _context = new Dictionary<string, object>();

        internal static IDictionary<string, object> Context
        {
            get { return _context; }
        }

        public static void Set(Exception e, string key, object value)
        {
            e.Data[key] = value;
        }

        public static void SetData(Exception e, string key, object value)
        {
            Set(e, key, value);
        }

        public static void AddData(Exception e, string key, object value)
        {
            Set(e, key, value);
        }

        public static void SetData(string key, object value)
        {
            _context[key] = value;
        }

        /// <summary>
        /// The second sink: one line per error with its message, code and the extra texts, after the full entry that
        /// Logger.WriteLog(Exception) writes (or as the only entry, where the caller logs nothing else).
        /// </summary>
        public static void WriteLog(Exception e, string message, long? code, string[] extra)
        {
            Logger.WriteLog(string.Format("{0} [{1}] {2}: {3} {4}", message, code.HasValue ? code.Value.ToString() : "-", e.GetType().Name, e.Message, string.Join(" ", extra ?? new string[0])));
        }
    }

    /// <summary>
    /// Logs an exception with the caller's locals (added to its Data) through Logger; the caller rethrows.
    /// </summary>
    public static class ErrorReporter
    {
        public static void LogError(Exception e, params object[] values)
        {
            if (!e.Data.Contains("Locals"))
            {
                e.Data["Locals"] = string.Join(", ", (values ?? new object[0]).Select(v => v == null ? "null" : Convert.ToString(v)));
            }
            Logger.WriteLog(e);
        }

        public static void LogErrorWithArgs(Exception e, params object[] values)
        {
            LogError(e, values);
        }

        public static void LogErrors(Exception e, params object[] values)
        {
            LogError(e, values);
        }

        public static void LogErrorLocals(Exception e, object[] values)
        {
            LogError(e, values);
        }

        public static void LogParameters(Exception e, object[] values)
        {
            LogError(e, values);
        }

        public static void Log(Exception e, params object[] values)
        {
            LogError(e, values);
        }

        public static void LogEvent(Exception e, params object[] values)
        {
            LogError(e, values);
        }

        public static void Insert(Exception e, params object[] values)
        {
            LogError(e, values);
        }
    }

    public static class TextResources
    {
        // Access dosyasının bağlantı metni
        public static string SecondaryText { get; set; }
    }

    public static class CommonFuncs
    {
        public static bool FileExists(string path)
        {
            return System.IO.File.Exists(path);
        }

        /// <summary>The connection text of the Access file being read (set from its path before Fill).</summary>
        public static string GetProviderStr()
        {
            return TextResources.SecondaryText;
        }

        public static string MergeErrMsg(string message, string suffix)
        {
            return message + Environment.NewLine + suffix;
        }
    }
}

namespace CommonUtilities
{
    /// <summary>The last-resort log sink, used when the log file cannot be written: the standard error stream.</summary>
    public static class FallbackLogger
    {
        public static void Write(string text)
        {
            Console.Error.WriteLine(text);
        }
    }

    /// <summary>Text of an exception for the log: type, message, data, the log context, stack trace and inner exceptions.</summary>
    public static class ExceptionFormatter
    {
        public static string Format(Exception e, int depth, bool messageOnly)
        {
            string indent = new string(' ', depth * 2);
            StringBuilder sb = new StringBuilder();
            sb.Append(indent).Append(e.GetType().FullName).Append(": ").Append(e.Message);
            if (!messageOnly)
            {
                foreach (DictionaryEntry entry in e.Data)
                {
                    sb.AppendLine().Append(indent).Append(entry.Key).Append(" = ").Append(entry.Value);
                }
                if (depth == 0)
                {
                    foreach (KeyValuePair<string, object> entry in Helpers.ExceptionDataSetter.Context)
                    {
                        sb.AppendLine().Append(indent).Append(entry.Key).Append(" = ").Append(entry.Value);
                    }
                }
                if (e.StackTrace != null)
                {
                    sb.AppendLine().Append(e.StackTrace);
                }
            }
            if (e.InnerException != null)
            {
                sb.AppendLine().Append(Format(e.InnerException, depth + 1, messageOnly));
            }
            return sb.ToString();
        }
    }
}
