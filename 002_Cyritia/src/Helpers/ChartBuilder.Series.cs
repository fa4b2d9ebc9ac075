using DevExpress.XtraCharts;
using DevExpress.XtraPrinting;
using FormsHelper;
using System;
using Sample = Helpers.DataPoint;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
namespace Helpers {
    public partial class ChartBuilder {
        /// <summary>
        /// Builds one Sample per value pair of each active channel. On a layout error it returns
        /// the list with error set. A missing data header or a short file throws.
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
                text = ReadFileText(path, out error);
                if (!MapperProvider.Invoke(error)) {
                    ExportSet.InvokeOn(result);
                    return result;
                }
                lines = StyleMarker.InvokeOn(text, new[] { SingletonHolder013.Invoke() }, StringSplitOptions.None);
                Scale = (double)InstanceHolder95.Invoke(GatewayReader.Invoke(ConvertHelper.ToDecimal(AuditProvider.InvokeOn(lines[74], ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))), 10m));
                // The scale must be positive, because every first value is divided by it. A zero
                // or negative scale stops parsing.
                if (Scale <= 0d) {
                    error = ResourceStrings.GetMessage(52296);
                    ExportSet.InvokeOn(result);
                    return result;
                }
                for (column = 74; column < 94; column++) {
                    if (SlotHolder002.Invoke(InstanceHolder138.InvokeOn(lines[column]), ResourceStrings.GetMessage(49005))) {
                        break;
                    }
                    SlotHolder037.InvokeOn(channels, column - 73);
                }
                if (SingletonHolder115.InvokeOn(channels) == 0) {
                    error = ResourceStrings.GetMessage(52442);
                    ExportSet.InvokeOn(result);
                    return result;
                }
                // Every line from 214 to 233 must pass the layout check. The first one that fails
                // ends parsing, and the error names the path and that row.
                for (row = 214; row < 234; row++) {
                    line = lines[row];
                    if (!RequestBook.InvokeOn(line, ResourceStrings.GetMessage(49502))) {
                        ExportSet.InvokeOn(result);
                        error = SignatureCache.Invoke(ResourceStrings.GetMessage(52535), path, row);
                        return result;
                    }
                }
                // The scan has no break, so the last line in 400 to 899 whose number lies in 600
                // to 2000 decides the start. Data begins three lines after that header line.
                for (headerIndex = 400; headerIndex < 900; headerIndex++) {
                    headerValue = ConvertHelper.ToInt(lines[headerIndex]);
                    if (headerValue >= 600 && headerValue <= 2000) {
                        dataStart = headerIndex + 3;
                    }
                }
                // Any match puts dataStart at 403 or more, so zero means no header value was
                // found. This case throws, while the earlier checks return an empty list with an
                // error.
                if (dataStart == 0) {
                    ExportSet.InvokeOn(result);
                    exception = SlotHolder032.Invoke(ResourceStrings.GetMessage(52636));
                    ExceptionDataSetter.SetData(exception, PulseCache.Invoke(path), path);
                    throw exception;
                }
                lineCount = (int)StringArrayLengthReader.GetLength(lines);
                foreach (var item in channels) {
                    channel = item;
                    for (index = dataStart + (channel - 1) * 10000; index < dataStart + channel * 10000; index++, index++) {
                        // Reading past the split lines throws, with the path and the offending
                        // line index in the message.
                        if (index + 1 >= lineCount) {
                            error = SignatureCache.Invoke(ResourceStrings.GetMessage(52751), PulseCache.Invoke(path), index);
                            throw SlotHolder032.Invoke(error);
                        }
                        // A marker line in either half of a pair ends this channel's block early.
                        // Later channels still start at their fixed offsets.
                        if (SlotHolder002.Invoke(InstanceHolder138.InvokeOn(lines[index]), ResourceStrings.GetMessage(49005))) {
                            break;
                        }
                        if (SlotHolder002.Invoke(InstanceHolder138.InvokeOn(lines[index + 1]), ResourceStrings.GetMessage(49005))) {
                            break;
                        }
                        var target = result;
                        sample = new Sample();
                        InstanceHolder110.InvokeOn(sample, channel);
                        // The first value of the pair is divided by Scale. With Scale 10, a raw 25
                        // becomes 2.5. The second value is stored unscaled.
                        SlotHolder065.InvokeOn(sample, ConvertHelper.ToDouble(BatchMarker.InvokeOn(lines[index], '.', ',')) / Scale);
                        SlotHolder142.InvokeOn(sample, ConvertHelper.ToDouble(BatchMarker.InvokeOn(lines[index + 1], '.', ',')));
                        InstanceHolder128.InvokeOn(sample, path);
                        SearchCache.InvokeOn(target, sample);
                    }
                }
                return result;
            }
            catch (Exception ex) {
                // All locals are logged before rethrowing. The caller still gets the original
                // exception.
                ErrorReporter.LogErrorLocals(ex, new object[] { this, path, error, result, text, lines, channels, column, row, line, dataStart, headerIndex, headerValue, exception, lineCount, channel, index, sample });
                throw;
            }
        }
        /// <summary>
        /// True when either check accepts the character. The second check runs only when the first
        /// fails.
        /// </summary>
        private static bool IsSeparator(char c) {
            try {
                if (!SingletonHolder011.Invoke(c)) {
                    return SharedHolder133.Invoke(c);
                }
                return true;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, c);
                throw;
            }
        }
        private static string RemoveChar(string text, char value) {
            try {
                return Holder006.Invoke(text, SharedHolder036.Invoke(ref value, SingletonHolder049.Invoke()));
            }
            catch (Exception ex) {
                ErrorReporter.LogErrors(ex, text, value);
                throw;
            }
        }
        /// <summary>
        /// The sample's argument becomes the X value and its value the single Y value of the point.
        /// </summary>
        private static SeriesPoint ToSeriesPoint(Sample sample) {
            try {
                return new SeriesPoint(TitleMarker.InvokeOn(sample), new double[] { DefaultHolder064.InvokeOn(sample) });
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadArgument(Sample sample) {
            try {
                return TitleMarker.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValue(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadArgumentChecked(Sample sample) {
            try {
                return TitleMarker.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueChecked(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueSafe(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static SeriesPoint ToLabeledPoint(Sample sample) {
            try {
                return new SeriesPoint(TitleMarker.InvokeOn(sample), new double[] { DefaultHolder064.InvokeOn(sample) });
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static bool HasPositiveValue(DevExpress.Charts.Native.ISeriesPoint point) {
            try {
                // A point with no values counts as not positive. Only the first value is tested.
                if (StreamSet.InvokeOn(point) != null) {
                    return StreamSet.InvokeOn(point)[0] > 0d;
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
                return LayoutPool.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static string JoinWithSuffix(string text, string suffix) {
            try {
                return Holder006.Invoke(text, SlotHolder060.Invoke(ResourceStrings.GetMessage(52856), PulseCache.Invoke(suffix)));
            }
            catch (Exception ex) {
                ErrorReporter.LogErrors(ex, text, suffix);
                throw;
            }
        }
        private static double ReadArgumentTrimmed(Sample sample) {
            try {
                return TitleMarker.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueRounded(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadIndex(Sample sample) {
            try {
                return SharedHolder084.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static bool IsPositive(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample) > 0d;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueBase(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueScaled(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadCount(Sample sample) {
            try {
                return SharedHolder141.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadCountSafe(Sample sample) {
            try {
                return SharedHolder141.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static bool IsBelowLimit(Sample sample) {
            try {
                // The limit is strict, so a value of exactly 40 is not below it.
                return DefaultHolder064.InvokeOn(sample) < 40d;
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadArgumentSafe(Sample sample) {
            try {
                return TitleMarker.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadCountChecked(Sample sample) {
            try {
                return SharedHolder141.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static double ReadValueLimit(Sample sample) {
            try {
                return DefaultHolder064.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private static int ReadCountLimit(Sample sample) {
            try {
                return SharedHolder141.InvokeOn(sample);
            }
            catch (Exception ex) {
                ErrorReporter.LogError(ex, sample);
                throw;
            }
        }
        private sealed class KeyValueHolder {
            public KeyValuePair<int, int> expectedPair;
            public KeyValueHolder() {
            }
            /// <summary>
            /// Both fields of the sample must equal the matching parts of expectedPair.
            /// </summary>
            public bool Matches(Sample sample) {
                try {
                    return SharedHolder084.InvokeOn(sample) == SyncBook.Invoke(ref this.expectedPair) && Holder044.InvokeOn(sample) == InstanceHolder15.Invoke(ref this.expectedPair);
                }
                catch (Exception ex) {
                    ErrorReporter.LogErrors(ex, this, sample);
                    throw;
                }
            }
        }
        private sealed class PairFilter {
            public KeyValuePair<int, int> expectedPairValid;
            public PairFilter() {
            }
            /// <summary>
            /// Both fields of the sample must equal the matching parts of expectedPairValid.
            /// </summary>
            public bool MatchesValid(Sample sample) {
                try {
                    return SharedHolder084.InvokeOn(sample) == SyncBook.Invoke(ref this.expectedPairValid) && Holder044.InvokeOn(sample) == InstanceHolder15.Invoke(ref this.expectedPairValid);
                }
                catch (Exception ex) {
                    ErrorReporter.LogErrors(ex, this, sample);
                    throw;
                }
            }
        }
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
            /// A match needs the same index, a value and argument of exactly zero, and the captured
            /// label. capture must be set before this is called.
            /// </summary>
            public bool MatchesLabel(Sample sample) {
                try {
                    return SharedHolder084.InvokeOn(sample) == this.expectedIndex && DefaultHolder064.InvokeOn(sample) == 0d && TitleMarker.InvokeOn(sample) == 0d && SlotHolder002.Invoke(LayoutPool.InvokeOn(sample), capture.label);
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
            public bool HasThreshold(int target) {
                try {
                    // True if any entry has a positive part and its other part equals target.
                    // thresholds must be assigned first.
                    return this.thresholds.Any(p => InstanceHolder39.Invoke(ref p) > 0d && SingletonHolder024.Invoke(ref p) == target);
                }
                catch (Exception ex) {
                    ErrorReporter.LogErrors(ex, this, target);
                    throw;
                }
            }
        }
    }
}
