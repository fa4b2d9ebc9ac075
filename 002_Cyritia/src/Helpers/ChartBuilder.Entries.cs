/*
 * Reads a measurement file from disk and turns it into a list of DataPoint samples, using one of
 * three file layouts. ReadFileText loads the text and reports any failure through its out message,
 * and each parser returns an empty list as soon as that message is non-empty. Each parser derives
 * the shared Scale property from a header value and stops with a message when it is zero or
 * negative. Each parser also adds zero samples, with Yuk and Zaman of 0, alongside the readings,
 * and every sample records the source path in DosyaPath.
 */
using System;
using Sample = Helpers.DataPoint;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace Helpers
{
    public partial class ChartBuilder
    {
        /// <summary>
        /// Returns the file's UTF-8 text, or an empty string with a message set when the file is
        /// missing or an IOException occurs. Other exception types are not caught and reach the
        /// caller.
        /// </summary>
        private static string ReadFileText(string path, out string message)
        {
            string text = string.Empty;
            message = string.Empty;
            // Checked up front so a missing file yields a message without throwing; the catch
            // below still covers a file removed between this check and the read.
            if (!File.Exists(path))
            {
                message = ResourceStrings.GetMessage(48192) + path;
                return string.Empty;
            }
            object[] args;
            try
            {
                text = File.ReadAllText(path, Encoding.UTF8);
            }
            catch (FileNotFoundException)
            {
                message = ResourceStrings.GetMessage(48275) + path;
            }
            catch (IOException ex)
            {
                var format = ResourceStrings.GetMessage(48336);
                // The format receives four arguments: the path, a line break, the exception text
                // and a further resource message.
                args = new object[4];
                args[0] = path;
                args[1] = Environment.NewLine;
                args[2] = ex.Message;
                args[3] = ResourceStrings.GetMessage(48411);
                message = string.Format(format, args);
            }

            return text;
        }

        private List<Sample> ParseEntries(string path, out string message)
        {
            LabelMatcher matcher;
            LabelCapture capture = new LabelCapture();
            capture.label = path;
            message = "";
            var points = new List<Sample>();
            var text = ReadFileText(capture.label, out message);
            if (string.IsNullOrEmpty(message) == false)
            {
                points.Clear();
                return points;
            }

            // The file must use the platform line break; otherwise the whole text is one element
            // and lines[16] is out of range.
            var lines = text.Split(new string[] { Environment.NewLine }, StringSplitOptions.None);
            // The header value is cleaned by two resource-string replacements, converted to
            // decimal and divided by 10, so a header of 25 gives a Scale of 2.5.
            Scale = (double)decimal.Divide(ConvertHelper.ToDecimal(lines[16].Replace(ResourceStrings.GetMessage(48426), "").Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))), 10m);
            if (Scale <= 0d)
            {
                message = ResourceStrings.GetMessage(48457);
                points.Clear();
                return points;
            }

            var tokens = lines.Skip(30 - 1).ToArray();
            int index = 0;
            while (index < tokens.Length)
            {
                matcher = new LabelMatcher();
                matcher.capture = capture;
                // The id is the record's first line plus one, so 0 becomes 1. It is computed on
                // every pass but only used when index is a multiple of 4.
                matcher.expectedIndex = ConvertHelper.ToInt32(tokens[index]) + 1;
                var zeroPoint = points.FirstOrDefault(matcher.MatchesLabel);
                // At a record start, a zero sample for that id is put at the front of the list
                // unless MatchesLabel accepts an existing point.
                if (index % 4 == 0 && zeroPoint is null)
                {
                    points.Insert(0, new Sample() { Id = matcher.expectedIndex, Yuk = 0d, Zaman = 0d, DosyaPath = capture.label });
                }

                if (index % 4 == 0)
                {
                    int? number = ConvertHelper.ToNullableInt32(tokens[index]);
                    if (number.HasValue)
                    {
                        // For the record at index 4, Zaman comes from tokens[6] and the reading
                        // from tokens[7]; '.' is replaced by ',' before each conversion.
                        points.Add(new Sample() { Id = matcher.expectedIndex, Yuk = ConvertHelper.ToDouble(tokens[index + 3].Replace('.', ',')) / Scale, Zaman = ConvertHelper.ToDouble(tokens[index + 2].Replace('.', ',')), DosyaPath = capture.label });
                    }
                }

                index += 1;
            }

            return points;
        }

        private List<Sample> ParseLinearEntries(string path, out string message)
        {
            message = "";
            var points = new List<Sample>();
            var text = ReadFileText(path, out message);
            if (string.IsNullOrEmpty(message) == false)
            {
                points.Clear();
                return points;
            }

            var lines = text.Split(new string[] { Environment.NewLine }, StringSplitOptions.None);
            double width = ConvertHelper.ToDouble(lines[4].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim());
            double shape = ConvertHelper.ToDouble(lines[5].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim());
            double height = ConvertHelper.ToDouble(lines[6].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim());
            // A shape value below 1 treats width as a diameter, so width 10 gives π·100/4/1000 ≈
            // 0.0785. Otherwise width 10 and height 20 give 0.2.
            if (shape < 1d)
            {
                Scale = Math.PI * Math.Pow(width, 2) / 4 / 1000;
            }
            else
            {
                Scale = width * height / 1000;
            }

            if (Scale <= 0d)
            {
                message = ResourceStrings.GetMessage(48601);
                points.Clear();
                return points;
            }

            double position = 0d;
            var readings = lines.Skip(16 - 1).ToArray();
            points.Add(new Sample() { Id = 1, Yuk = 0d, Zaman = 0d, DosyaPath = path });
            foreach (string reading in readings)
            {
                points.Add(new Sample() { Id = 1, Yuk = ConvertHelper.ToDouble(reading.Replace('.', ',')) / Scale, Zaman = position, DosyaPath = path });
                position += 0.33d;
            }

            // Drops the sample built from the last split element, which is the empty text after
            // the break when the file ends in a line break. If there are no readings, this removes
            // the zero sample instead.
            points.RemoveAt(points.Count - 1);
            return points;
        }

        /// <summary>
        /// Parses a fixed-width layout of 61-character records with up to 20 channels, each holding
        /// up to 1000 readings.
        /// </summary>
        private List<Sample> ParseGridEntries(string path, out string message)
        {
            message = "";
            var points = new List<Sample>();
            var text = ReadFileText(path, out message);
            if (string.IsNullOrEmpty(message) == false)
            {
                points.Clear();
                return points;
            }

            // Line breaks are stripped so that records are cut purely by position.
            text = text.Replace(Environment.NewLine, "");
            var recordList = new List<string>();
            int recordNo = 1;
            while (recordNo < text.Length + 1)
            {
                int offset;
                if (recordNo == 1)
                {
                    offset = 0;
                }
                else
                {
                    // Record n starts at (n-1)*61, which also gives 0 for n = 1. The joined text
                    // must be a whole multiple of 61 characters, since a shorter tail makes
                    // Substring throw.
                    offset = (recordNo - 1) * 61;
                }

                if (offset == text.Length)
                {
                    break;
                }

                recordList.Add(FilterCharacters(text.Substring(offset, 61).Replace("\0", string.Empty)));
                recordNo += 1;
            }

            var records = recordList.ToArray();
            // Record 305 divided by 1000 gives Scale, so 2500 becomes 2.5. Here it is only
            // checked, because the readings below are stored undivided.
            Scale = (double)decimal.Divide(ConvertHelper.ToDecimal(records[305 - 1].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))), 1000m);
            if (Scale <= 0d)
            {
                message = ResourceStrings.GetMessage(48745);
                points.Clear();
                return points;
            }

            var channels = new List<int>();
            // Records 322 to 341 are channel flags. A flag equal to the resource marker enables
            // channel flagIndex - 320, so index 321 is channel 1 and index 340 is channel 20.
            int flagIndex = 322 - 1;
            while (flagIndex < 341)
            {
                if (records[flagIndex].Trim() == ResourceStrings.GetMessage(48889))
                {
                    channels.Add(flagIndex - 320);
                }

                flagIndex += 1;
            }

            if (channels.Count == 0)
            {
                message = ResourceStrings.GetMessage(48900);
                points.Clear();
                return points;
            }

            // Record 310 gives the upper bound, and readings outside the range 0 to limit are
            // skipped.
            double limit = ConvertHelper.ToDouble(records[310 - 1].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)));
            foreach (int channel in channels)
            {
                int counter = -1;
                // Zero samples are inserted at the front, so they end up in reverse channel order
                // ahead of all readings.
                points.Insert(0, new Sample() { Id = channel, Yuk = 0d, Zaman = 0d, DosyaPath = path });
                // Channel c owns indices 741+(c-1)*1000 through 740+c*1000, so channel 2 covers
                // 1741 to 2740. The record array must reach that far unless a terminator record
                // ends the channel first.
                int recordIndex = 742 - 1 + (channel - 1) * 1000;
                while (recordIndex < 741 + channel * 1000)
                {
                    // The counter starts again for each series, so its positions run from 0 in
                    // steps of 0.15; past 1000 it wraps to 0.
                    counter += 1;
                    if (counter > 1000)
                    {
                        counter = 0;
                    }

                    // Position advances even for skipped readings, so the fourth record of a
                    // channel (counter 3) sits at 0.45.
                    double position = counter * 0.15d;
                    if (records[recordIndex].Trim() == ResourceStrings.GetMessage(49005))
                    {
                        break;
                    }

                    double reading = ConvertHelper.ToDouble(records[recordIndex].Replace('.', ','));
                    if (reading >= 0d && reading <= limit)
                    {
                        // Index keeps the record position the reading came from.
                        points.Add(new Sample() { Id = channel, Yuk = reading, Zaman = position, DosyaPath = path, Index = recordIndex });
                    }

                    recordIndex += 1;
                }
            }

            return points;
        }
    }
}
