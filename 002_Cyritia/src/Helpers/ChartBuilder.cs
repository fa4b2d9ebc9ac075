/*
 * Loads chart data from a source into a list of DataPoint by choosing a reader from an integer
 * format code. LoadSeries and LoadSeriesByCode are instance entry points that map overlapping
 * codes to different readers, while the static BuildPoints passes extra numeric parameters to its
 * readers. Every reader returns its points and sets an out message. Each entry point catches any
 * exception, including the one it throws for an unknown code. It attaches the source's file name
 * and full path to that exception unless the code is skipped, logs it and rethrows it.
 */
using Helpers;
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Forms;
namespace Helpers
{
    public partial class ChartBuilder
    {
        private const string PercentAxisTitle = "Uzama (%)";
        private double Scale;
        // Delegates of CalculateSections, made on first use.
        private static Predicate<DataPoint> isValidRow;
        private static Func<DataPoint, double> getZaman;
        private static Func<DataPoint, int> getCategoryIndex;
        private static Func<DataPoint, double> getYuk;
        private static Func<DataPoint, int> getOrder;
        /// <summary>
        /// Codes 13, 19 and 21 share ParseDetailRecord. The same code can mean a different reader
        /// than in LoadSeriesByCode: 23 here goes to ParseTabbedRecord, but there it goes to
        /// ParseSeries, and 26 here goes to ReadBarsFromDatabase rather than LoadFromDatabase.
        /// </summary>
        public List<DataPoint> LoadSeries(int format, string source, out string message)
        {
            try
            {
                switch (format)
                {
                    case 13:
                    case 19:
                    case 21:
                        {
                            return ParseDetailRecord(source, out message);
                        }
                    case 23:
                        {
                            return ParseTabbedRecord(source, out message);
                        }
                    case 24:
                        {
                            return ReadBarsFromText(source, out message);
                        }
                    case 9:
                        {
                            return ParseGridEntries(source, out message);
                        }
                    case 26:
                        {
                            return ReadBarsFromDatabase(source, out message);
                        }
                    case 4:
                        {
                            return ParseEntries(source, out message);
                        }
                    case 6:
                        {
                            return ParseLinearEntries(source, out message);
                        }
                    case 12:
                        {
                            return ParseSummaryRecord(source, out message);
                        }
                    default:
                        {
                            // This throw lands in the catch below, so an unknown code is also
                            // tagged with the source and logged before it reaches the caller.
                            throw new ArgumentOutOfRangeException(ResourceStrings.GetMessage(47561), format, ResourceStrings.GetMessage(47568));
                        }
                }
            }
            catch (Exception ex)
            {
                // Code 26 is the only code whose exception gets no file name and path from the
                // source string. Every other code, including an unknown one, gets both.
                if (format != 26)
                {
                    ExceptionDataSetter.Set(ex, Path.GetFileName(source), source);
                }
                Logger.WriteLog(ex);
                // A bare throw keeps the original stack trace, so callers see the reader's own
                // exception after it has been logged.
                throw;
            }
        }
        /// <summary>
        /// Accepts only codes 4, 9, 13, 22, 23, 24, 25 and 26. Codes 13 and 23 share ParseSeries,
        /// and 22 is the code that reaches ParseTabbedRecord here.
        /// </summary>
        public List<DataPoint> LoadSeriesByCode(int format, string source, out string message)
        {
            try
            {
                switch (format)
                {
                    case 4:
                        {
                            return ParseEntries(source, out message);
                        }
                    case 9:
                        {
                            return ParseGridEntries(source, out message);
                        }
                    case 13:
                    case 23:
                        {
                            return ParseSeries(source, out message);
                        }
                    case 24:
                        {
                            return ReadBarsFromText(source, out message);
                        }
                    case 25:
                        {
                            return ParseScaledRecords(source, out message);
                        }
                    case 26:
                        {
                            return LoadFromDatabase(source, out message);
                        }
                    case 22:
                        {
                            return ParseTabbedRecord(source, out message);
                        }
                    default:
                        {
                            throw new ArgumentOutOfRangeException(ResourceStrings.GetMessage(47561), format, ResourceStrings.GetMessage(47568));
                        }
                }
            }
            catch (Exception ex)
            {
                if (format != 26)
                {
                    ExceptionDataSetter.Set(ex, Path.GetFileName(source), source);
                }
                Logger.WriteLog(ex);
                throw;
            }
        }
        /// <summary>
        /// Each code uses only part of the numeric arguments. Code 13 passes all of them plus
        /// factor to CalculateSections. Code 12 passes count, first and second. Code 14 passes
        /// count and second. Code 15 passes only the source. For example, with code 14, first,
        /// third, fourth and factor are ignored.
        /// </summary>
        public static List<DataPoint> BuildPoints(int format, string source, int count, double first, double second, double third, double fourth, decimal factor, out string message)
        {
            try
            {
                switch (format)
                {
                    case 13:
                        {
                            return CalculateSections(source, count, first, second, third, fourth, factor, out message);
                        }
                    case 12:
                        {
                            return LoadMeasurements(source, count, first, second, out message);
                        }
                    case 15:
                        {
                            return ParseRows(source, out message);
                        }
                    case 14:
                        {
                            return ReadSegments(source, count, second, out message);
                        }
                    default:
                        {
                            throw new ArgumentOutOfRangeException(ResourceStrings.GetMessage(47561), format, ResourceStrings.GetMessage(47568));
                        }
                }
            }
            catch (Exception ex)
            {
                // Unlike the instance methods, no code is exempt here, so every failure is tagged
                // with the file name and path taken from source.
                ExceptionDataSetter.Set(ex, Path.GetFileName(source), source);
                Logger.WriteLog(ex);
                throw;
            }
        }
        /// <summary>
        /// Returns only the exception's Message, without the OleDb error collection.
        /// </summary>
        private static string GetOleDBExceptionDescription(System.Data.OleDb.OleDbException e)
        {
            return e.Message;
        }
        private static string FilterCharacters(string text)
        {
            // Keeps only the characters IsSeparator accepts and folds them with AppendChar, seeded
            // from resource 47607. Empty text returns the seed unchanged, and null text throws.
            return text.Where<char>(IsSeparator).Aggregate<char, string>(ResourceStrings.GetMessage(47607), AppendChar);
        }
    }
}
