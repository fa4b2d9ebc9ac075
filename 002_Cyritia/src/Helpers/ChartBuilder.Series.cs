/*
 * Turns a fixed-layout text export into a flat list of samples, and offers small projections and
 * predicates over those samples for building DevExpress chart series. ParseSeries loads the file
 * and stores a scale read from a fixed line in the shared Scale property. It then finds which
 * channels are present, checks a block of fixed marker lines, locates where the data starts, and
 * reads value/time line pairs for each channel. Failures before the data stage return an empty
 * list and set the error out-parameter, while a missing data start or a truncated file throws.
 * Every helper wraps its body in a try/catch that logs its inputs through ErrorReporter and
 * rethrows the same exception.
 */
using DevExpress.XtraCharts;
using DevExpress.XtraPrinting;
using System;
using Sample = Helpers.DataPoint;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
namespace Helpers {
    public partial class ChartBuilder {
        /// <summary>
        /// Returns one sample per value/time pair across all detected channels. On a reported
        /// failure it returns an empty list with error set. On other failures it throws, and the
        /// Scale property may already have been changed.
        /// </summary>
        private List<Sample> ParseSeries(string path, out string error) {
            var result = new List<Sample>();
            string text = null;
            string[] lines = null;
            var channels = new List<int>();
            int column = 0, row = 0;
            string line = null;
            int dataStart = 0, headerIndex = 0, headerValue = 0;
            Exception exception = null;
            int lineCount = 0, channel = 0, index = 0;
            Sample sample = null;
            error = null;
            try {
                // A non-empty error from ReadFileText ends parsing at once, before any line is
                // indexed.
                text = ReadFileText(path, out error);
                if (!string.IsNullOrEmpty(error)) {
                    result.Clear();
                    return result;
                }
                // Splits only on Environment.NewLine, so a file with other line breaks yields
                // fewer entries, and the fixed indexes below then throw IndexOutOfRangeException,
                // which is logged and rethrown.
                lines = text.Split(new[] { Environment.NewLine }, StringSplitOptions.None);
                // Scale is the number on the line at index 74 divided by 10: a parsed 25 gives
                // 2.5. It is assigned before any check, so it keeps the new value even if a later
                // step fails.
                Scale = (double)decimal.Divide(ConvertHelper.ToDecimal(lines[74].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))), 10m);
                if (Scale <= 0d) {
                    error = ResourceStrings.GetMessage(52296);
                    result.Clear();
                    return result;
                }
                // Checks the lines at indexes 74 to 93 and maps each to channel column - 73, i.e.
                // 1 to 20, stopping at the first sentinel line. For example, a sentinel at index
                // 77 leaves channels 1, 2 and 3.
                for (column = 74; column < 94; column++) {
                    if (lines[column].Trim() == ResourceStrings.GetMessage(49005)) {
                        break;
                    }
                    channels.Add(column - 73);
                }
                if (channels.Count == 0) {
                    error = ResourceStrings.GetMessage(52442);
                    result.Clear();
                    return result;
                }
                // Each of the lines at indexes 214 to 233 must equal the marker exactly, with no
                // trimming. The first mismatch returns an error naming the path and that row
                // index.
                for (row = 214; row < 234; row++) {
                    line = lines[row];
                    if (!line.Equals(ResourceStrings.GetMessage(49502))) {
                        result.Clear();
                        error = string.Format(ResourceStrings.GetMessage(52535), path, row);
                        return result;
                    }
                }
                // The scan does not break, so the last index from 400 to 899 holding an integer
                // between 600 and 2000 wins. If index 512 holds 1000, data starts at 515.
                for (headerIndex = 400; headerIndex < 900; headerIndex++) {
                    headerValue = ConvertHelper.ToInt(lines[headerIndex]);
                    if (headerValue >= 600 && headerValue <= 2000) {
                        dataStart = headerIndex + 3;
                    }
                }
                // Any match sets dataStart to at least 403, so zero means no header value
                // qualified; this case throws rather than returning an error.
                if (dataStart == 0) {
                    result.Clear();
                    exception = new Exception(ResourceStrings.GetMessage(52636));
                    ExceptionDataSetter.SetData(exception, Path.GetFileName(path), path);
                    throw exception;
                }
                lineCount = lines.Length;
                foreach (var item in channels) {
                    channel = item;
                    // Each channel owns a 10000-line window after dataStart, read two lines at a
                    // time as value then time. With dataStart 515, channel 2 reads indexes 10515
                    // to 20514.
                    for (index = dataStart + (channel - 1) * 10000; index < dataStart + channel * 10000; index++, index++) {
                        // The time line at index + 1 must exist; error is filled in before the
                        // throw, so it is set even though the caller receives an exception.
                        if (index + 1 >= lineCount) {
                            error = string.Format(ResourceStrings.GetMessage(52751), Path.GetFileName(path), index);
                            throw new Exception(error);
                        }
                        // A sentinel on either line of a pair ends only the current channel; the
                        // next channel still starts at its own window.
                        if (lines[index].Trim() == ResourceStrings.GetMessage(49005)) {
                            break;
                        }
                        if (lines[index + 1].Trim() == ResourceStrings.GetMessage(49005)) {
                            break;
                        }
                        sample = new Sample();
                        sample.Id = channel;
                        // Dots become commas before conversion, and the result is divided by
                        // Scale: a parsed 12.5 with Scale 2.5 gives Yuk 5.
                        sample.Yuk = ConvertHelper.ToDouble(lines[index].Replace('.', ',')) / Scale;
                        sample.Zaman = ConvertHelper.ToDouble(lines[index + 1].Replace('.', ','));
                        sample.DosyaPath = path;
                        result.Add(sample);
                    }
                }
                return result;
            }
            catch (Exception ex) {
                // Logs every local, including partial results, then rethrows so the caller still
                // sees the original exception.
                ErrorReporter.LogErrorLocals(ex, new object[] { this, path, error, result, text, lines, channels, column, row, line, dataStart, headerIndex, headerValue, exception, lineCount, channel, index, sample });
                throw;
            }
        }
        /// <summary>
        /// True for letters, digits and punctuation, e.g. 'a', '7', '.', and false for whitespace
        /// and symbols such as ' ' or '+'.
        /// </summary>
        private static bool IsSeparator(char c) {
            try {
                if (!char.IsLetterOrDigit(c)) {
                    return char.IsPunctuation(c);
                }
                return true;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, c);
                throw;
            }
        }
        private static string AppendChar(string text, char value) {
            try {
                // The character is turned into text with the current culture before concatenation.
                return string.Concat(text, value.ToString(CultureInfo.CurrentCulture));
            }
            catch (Exception ex) {
                ErrorReporter.LogErrors(ex, text, value);
                throw;
            }
        }
        private static SeriesPoint ToSeriesPoint(Sample sample) {
            try {
                // Builds a point whose argument is Zaman and whose single value is Yuk.
                return new SeriesPoint(sample.Zaman, new double[] { sample.Yuk });
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        /// <summary>
        /// This accessor and the similar ones below each return a single field unchanged; the name
        /// suffixes do not change what they return.
        /// </summary>
        private static double ReadArgument(Sample sample) {
            try {
                return sample.Zaman;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValue(Sample sample) {
            try {
                return sample.Yuk;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadArgumentChecked(Sample sample) {
            try {
                return sample.Zaman;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueChecked(Sample sample) {
            try {
                return sample.Yuk;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueSafe(Sample sample) {
            try {
                return sample.Yuk;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static SeriesPoint ToLabeledPoint(Sample sample) {
            try {
                return new SeriesPoint(sample.Zaman, new double[] { sample.Yuk });
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        /// <summary>
        /// A null Values array yields false. An empty array throws IndexOutOfRangeException, which
        /// is logged and rethrown. Only the first value is tested.
        /// </summary>
        private static bool HasPositiveValue(DevExpress.Charts.Native.ISeriesPoint point) {
            try {
                if (point.Values != null) {
                    return point.Values[0] > 0d;
                }
                return false;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, point);
                throw;
            }
        }
        private static string ReadLabel(Sample sample) {
            try {
                return sample.DosyaPath;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static string JoinWithSuffix(string text, string suffix) {
            try {
                // Only the file name part of suffix is inserted into the resource format string,
                // and the result is appended to text.
                return string.Concat(text, string.Format(ResourceStrings.GetMessage(52856), Path.GetFileName(suffix)));
            }
            catch (Exception ex) {
                ErrorReporter.LogErrors(ex, text, suffix);
                throw;
            }
        }
        private static double ReadArgumentTrimmed(Sample sample) {
            try {
                return sample.Zaman;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueRounded(Sample sample) {
            try {
                return sample.Yuk;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadId(Sample sample) {
            try {
                return sample.Id;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        /// <summary>
        /// Strictly greater than zero, so a Yuk of exactly 0 gives false.
        /// </summary>
        private static bool IsPositive(Sample sample) {
            try {
                return sample.Yuk > 0d;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueBase(Sample sample) {
            try {
                return sample.Yuk;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueScaled(Sample sample) {
            try {
                return sample.Yuk;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        /// <summary>
        /// Index is not set by ParseSeries, so samples from that method carry the default value of
        /// the type.
        /// </summary>
        private static int ReadIndex(Sample sample) {
            try {
                return sample.Index;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadIndexSafe(Sample sample) {
            try {
                return sample.Index;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        /// <summary>
        /// Strict comparison: a Yuk of exactly 40 gives false.
        /// </summary>
        private static bool IsBelowLimit(Sample sample) {
            try {
                return sample.Yuk < 40d;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadArgumentSafe(Sample sample) {
            try {
                return sample.Zaman;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadIndexChecked(Sample sample) {
            try {
                return sample.Index;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueLimit(Sample sample) {
            try {
                return sample.Yuk;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadIndexLimit(Sample sample) {
            try {
                return sample.Index;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        /// <summary>
        /// Matches a sample when Id equals the pair's key and Index equals its value; an unset pair
        /// matches Id 0 with Index 0.
        /// </summary>
        private sealed class KeyValueHolder {
            public KeyValuePair<int, int> expectedPair;
            public KeyValueHolder() {
            }
            public bool Matches(Sample sample) {
                try {
                    return sample.Id == this.expectedPair.Key && sample.Index == this.expectedPair.Value;
                }
                catch (Exception ex) {
                    ErrorReporter.LogErrors(ex, this, sample);
                    throw;
                }
            }
        }
        /// <summary>
        /// Same test as KeyValueHolder, kept on a separate field name.
        /// </summary>
        private sealed class PairFilter {
            public KeyValuePair<int, int> expectedPairValid;
            public PairFilter() {
            }
            public bool MatchesValid(Sample sample) {
                try {
                    return sample.Id == this.expectedPairValid.Key && sample.Index == this.expectedPairValid.Value;
                }
                catch (Exception ex) {
                    ErrorReporter.LogErrors(ex, this, sample);
                    throw;
                }
            }
        }
        /// <summary>
        /// Holds a label by reference, so a LabelMatcher sharing this instance sees later changes
        /// to it.
        /// </summary>
        private sealed class LabelCapture {
            public string label;
            public LabelCapture() {
            }
        }
        private sealed class LabelMatcher {
            public ChartBuilder.LabelCapture capture;
            public int expectedIndex;
            public LabelMatcher() {
            }
            /// <summary>
            /// Requires capture to be assigned, or a NullReferenceException is logged and rethrown.
            /// Only samples whose Yuk and Zaman are both exactly zero and whose DosyaPath equals
            /// the label can match.
            /// </summary>
            public bool MatchesLabel(Sample sample) {
                try {
                    return sample.Id == this.expectedIndex && sample.Yuk == 0d && sample.Zaman == 0d && sample.DosyaPath == capture.label;
                }
                catch (Exception ex) {
                    ErrorReporter.LogErrors(ex, this, sample);
                    throw;
                }
            }
        }
        private sealed class BarTable {
            public Dictionary<int, double> thresholds;
            public BarTable() {
            }
            /// <summary>
            /// True only when the dictionary has the target key with a positive value; a key with 0
            /// gives false, and a null dictionary makes Any throw.
            /// </summary>
            public bool HasThreshold(int target) {
                try {
                    return this.thresholds.Any(p => p.Value > 0d && p.Key == target);
                }
                catch (Exception ex) {
                    ErrorReporter.LogErrors(ex, this, target);
                    throw;
                }
            }
        }
    }
}
