using System;
using Sample = Helpers.DataPoint;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace Helpers
{
    public partial class ChartBuilder
    {
        /// <summary>
        /// A non-empty message marks failure; the returned text is then empty, and callers check
        /// the message, not the text.
        /// </summary>
        private static string ReadFileText(string e, out string g)
        {
            string o = default(string);
            global::System.IO.IOException t = default(global::System.IO.IOException);
            o = string.Empty;
            g = string.Empty;
            if (!Holder002.Invoke(e))
            {
                g = ResourceStrings.GetMessage(48192) + e;
                return string.Empty;
            }
            object[] @as;
            try
            {
                o = LocaleCache.Invoke(e, SharedHolder021.Invoke());
            }
            catch (global::System.IO.FileNotFoundException)
            {
                g = ResourceStrings.GetMessage(48275) + e;
            }
            catch (global::System.IO.IOException el)
            {
                t = el;
                var en = ResourceStrings.GetMessage(48336);
                @as = new object[4];
                @as[0] = e;
                @as[1] = SingletonHolder013.Invoke();
                @as[2] = Holder086.Apply(t);
                @as[3] = ResourceStrings.GetMessage(48411);
                g = InstanceHolder109.Invoke(en, @as);
            }

            return o;
        }

        private System.Collections.Generic.List<Sample> ParseEntries(string e, out string g)
        {
            LabelMatcher ef;
            LabelCapture eg = new LabelCapture();
            eg.label = e;
            g = "";
            var o = new List<Sample>();
            var t = ReadFileText(eg.label, out g);
            if (string.IsNullOrEmpty(g) == false)
            {
                o.Clear();
                return o;
            }

            var @as = t.Split(new string[] { SingletonHolder013.Invoke() }, StringSplitOptions.None);
            Scale = (double)InstanceHolder95.Invoke(decimal.Divide(ConvertHelper.ToDecimal(@as[16].Replace(ResourceStrings.GetMessage(48426), "").Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))), new decimal(10)));
            if (Scale <= 0d)
            {
                g = ResourceStrings.GetMessage(48457);
                o.Clear();
                return o;
            }

            // Records start at the 30th line, four tokens each.
            var by = @as.Skip(30 - 1).ToArray();
            int @do = 0;
            while (@do < by.Length)
            {
                ef = new LabelMatcher();
                ef.capture = eg;
                ef.expectedIndex = ConvertHelper.ToInt32(by[@do]) + 1;
                var lin = o.FirstOrDefault(ef.MatchesLabel);
                if (@do % 4 == 0 && lin is null)
                {
                    o.Insert(0, new Sample() { Id = ef.expectedIndex, Yuk = 0d, Zaman = 0d, DosyaPath = eg.label });
                }

                // Only a record's first token starts a point: the third token is its position and
                // the fourth its value, divided by the scale.
                if (@do % 4 == 0)
                {
                    int? x1 = ConvertHelper.ToNullableInt32(by[@do]);
                    if (x1.HasValue)
                    {
                        o.Add(new Sample() { Id = ef.expectedIndex, Yuk = ConvertHelper.ToDouble(by[@do + 3].Replace('.', ',')) / Scale, Zaman = ConvertHelper.ToDouble(by[@do + 2].Replace('.', ',')), DosyaPath = eg.label });
                    }
                }

                @do += 1;
            }

            return o;
        }

        private System.Collections.Generic.List<Sample> ParseLinearEntries(string e, out string g)
        {
            g = "";
            var o = new List<Sample>();
            var t = ReadFileText(e, out g);
            if (string.IsNullOrEmpty(g) == false)
            {
                o.Clear();
                return o;
            }

            var @as = t.Split(new string[] { SingletonHolder013.Invoke() }, StringSplitOptions.None);
            double by = ConvertHelper.ToDouble(InstanceHolder138.Apply(@as[4].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))));
            double @do = ConvertHelper.ToDouble(InstanceHolder138.Apply(@as[5].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))));
            double ec = ConvertHelper.ToDouble(InstanceHolder138.Apply(@as[6].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))));
            // Below 1, the scale is a circle area from the first value, for example 10 gives
            // 3.1416 * 100 / 4 / 1000 = 0.0785; otherwise it is a product, for example 5 * 20 /
            // 1000 = 0.1.
            if (@do < 1d)
            {
                Scale = 3.141592653589793d * Math.Pow(by, 2) / 4 / 1000;
            }
            else
            {
                Scale = by * ec / 1000;
            }

            if (Scale <= 0d)
            {
                g = ResourceStrings.GetMessage(48601);
                o.Clear();
                return o;
            }

            double ed = 0d;
            var ee = @as.Skip(16 - 1).ToArray();
            // The series opens with a zero point, and each reading sits 0.33 further along.
            o.Add(new Sample() { Id = 1, Yuk = 0d, Zaman = 0d, DosyaPath = e });
            foreach (string ef in ee)
            {
                o.Add(new Sample() { Id = 1, Yuk = ConvertHelper.ToDouble(ef.Replace('.', ',')) / Scale, Zaman = ed, DosyaPath = e });
                ed += 0.33d;
            }

            // Drops the sample built from the element after the last separator; with no readings
            // this removes the zero point and leaves the list empty.
            o.RemoveAt(o.Count - 1);
            return o;
        }

        private System.Collections.Generic.List<Sample> ParseGridEntries(string e, out string g)
        {
            g = "";
            var o = new List<Sample>();
            var t = ReadFileText(e, out g);
            if (string.IsNullOrEmpty(g) == false)
            {
                o.Clear();
                return o;
            }

            // With separators removed, the text is a continuous run of 61-character records.
            t = t.Replace(SingletonHolder013.Invoke(), "");
            var @as = new List<string>();
            int by = 1;
            while (by < t.Length + 1)
            {
                int @do;
                if (by == 1)
                {
                    @do = 0;
                }
                else
                {
                    @do = (by - 1) * 61;
                }

                // Stops once the offset lands exactly on the end of the text.
                if (@do == t.Length)
                {
                    break;
                }

                @as.Add(FilterCharacters(t.Substring(@do, 61).Replace("\0", string.Empty)));
                by += 1;
            }

            var ec = @as.ToArray();
            // The scale comes from record 305 divided by 1000.
            Scale = (double)InstanceHolder95.Invoke(decimal.Divide(ConvertHelper.ToDecimal(ec[305 - 1].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))), new decimal(1000)));
            if (Scale <= 0d)
            {
                g = ResourceStrings.GetMessage(48745);
                o.Clear();
                return o;
            }

            var ed = new List<int>();
            // Records 322 to 341 flag series 1 to 20, and subtracting 320 gives the number (index
            // 321 gives 1, index 340 gives 20).
            int ee = 322 - 1;
            while (ee < 341)
            {
                if (SlotHolder002.Invoke(InstanceHolder138.Apply(ec[ee]), ResourceStrings.GetMessage(48889)))
                {
                    ed.Add(ee - 320);
                }

                ee += 1;
            }

            if (ed.Count == 0)
            {
                g = ResourceStrings.GetMessage(48900);
                o.Clear();
                return o;
            }

            // Readings below zero or above this limit from record 310 are left out.
            double ef = ConvertHelper.ToDouble(ec[310 - 1].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)));
            foreach (int eh in ed)
            {
                int eg = -1;
                o.Insert(0, new Sample() { Id = eh, Yuk = 0d, Zaman = 0d, DosyaPath = e });
                // Series n reads the 1000 records from index 741 + (n - 1) * 1000, so series 1
                // covers indexes 741 to 1740.
                int ei = 742 - 1 + (eh - 1) * 1000;
                while (ei < 741 + eh * 1000)
                {
                    // The counter starts again for each series, so its positions run from 0 in
                    // steps of 0.15; past 1000 it wraps to 0.
                    eg += 1;
                    if (eg > 1000)
                    {
                        eg = 0;
                    }

                    double ej = eg * 0.15d;
                    // A record matching this marker ends the current series before its 1000
                    // records.
                    if (SlotHolder002.Invoke(InstanceHolder138.Apply(ec[ei]), ResourceStrings.GetMessage(49005)) == true)
                    {
                        break;
                    }

                    double ek = ConvertHelper.ToDouble(ec[ei].Replace('.', ','));
                    if (ek >= 0d && ek <= ef)
                    {
                        o.Add(new Sample() { Id = eh, Yuk = ek, Zaman = ej, DosyaPath = e, Index = ei });
                    }

                    ei += 1;
                }
            }

            return o;
        }
    }
}
