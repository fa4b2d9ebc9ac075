/*
 * Reads bar-chart data points either from a fixed-layout text file cut into 61-character records
 * or from a database table, and sets the class's shared Scale field along the way. Both readers
 * return a list that begins with a zero-valued marker point for each series and then holds the
 * series' points. For the failures they check, they return an empty list and set the out warning
 * instead of raising an error. The text reader computes time offsets for each group after loading,
 * while the database reader takes times directly from the data.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Data.OleDb;
using DevExpress.XtraReports.UI;
using DevExpress.XtraCharts;
using Cyritia.DataSets;
using Cyritia.DataSets.DsAccessTableAdapters;


namespace Helpers
{
    public partial class ChartBuilder
    {

        /// <summary>
        /// Чтение данных из файла SCAN формата
        /// </summary>
        private List<DataPoint> ReadBarsFromText(string FileName, out string WarrningOnly)
        {
            List<DataPoint> dList = null;
            string fileContent = "";

            BarTable barTable = new BarTable();
            dList = new List<DataPoint>();

            //читаем весь файл в строку
            fileContent = ReadFileText(FileName, out WarrningOnly);
            // ReadFileText reports problems through the same out string, so any non-empty warning
            // ends the read before parsing.
            if (!string.IsNullOrEmpty(WarrningOnly))
            {
                dList.Clear();
                return dList;
            }
            List<string> strList = new List<string>();

            int cnt = fileContent.Length;

            // Splits the content into consecutive 61-character records with NUL characters
            // removed. For a 130-character file the records start at 0, 61 and 122, the last is 8
            // characters long, and the next start of 183 breaks the loop.
            for (int i = 1; i < cnt + 1; i++)
            {
                int cntOut;
                if (i == 1)
                    cntOut = 0;
                else
                    cntOut = (i - 1) * 61;
                if (cntOut >= cnt)
                    break;
                int lenOut = cnt - cntOut;

                strList.Add(FilterCharacters(fileContent.Substring(cntOut, lenOut > 61 ? 61 : lenOut).Replace("\0", string.Empty)));
            }

            string[] strPars = strList.ToArray();

            string strHS;
            // Record positions are fixed, so the file must yield at least as many records as the
            // highest index read below.
            strHS = strPars[200].Trim();
            int hStep = Convert.ToInt32(strPars[201].Split(new char[] { '.' })[0]);
            int mStep = Convert.ToInt32(strPars[202].Split(new char[] { '.' })[0]);

            // Only the integer part before '.' of each step is used. With steps 10 and 20 the
            // non-matching branch gives 10*20/1000 = 0.2, and the matching branch gives
            // 10*10*π/4/1000 ≈ 0.0785.
            if (strHS == ResourceStrings.GetMessage(50178))
                Scale = hStep * hStep * Math.PI / 4d / 1000d;
            else
                Scale = hStep * mStep / 1000d;
            if (Scale <= 0)
            {
                WarrningOnly = "Шаг построения графика не может быть равным 0!";
                dList.Clear();
                return dList;
            }

            List<int> groups = new List<int>();
            // Records 221 to 244 flag groups 1 to 24; a group is enabled when its trimmed text
            // equals message 50327.
            for (int i = 221; i < 245; i++)
            {
                if (strPars[i].Trim().Equals(ResourceStrings.GetMessage(50327)))
                    groups.Add(i - 220);
            }

            if (groups.Count() == 0)
            {
                WarrningOnly = "Графики не установлены!";
                dList.Clear();
                return dList;
            }

            barTable.thresholds = new Dictionary<int, double>();
            int tn = 0;
            // Reads 24 thresholds from records 245, 265, …, 705. The key i-244-tn*19 turns these
            // into 1, 2, …, 24, so the keys match the group numbers. '.' is replaced with ',', so
            // parsing depends on the current culture's decimal separator.
            for (int i = 245; i < 706; i += 20)
            {
                double tt = Convert.ToDouble(strPars[i].Replace(".", ","));
                barTable.thresholds.Add(i - 244 - tn * 19, tt);
                tn++;
            }

            groups = groups.Where(barTable.HasThreshold).ToList();
            if (groups.Count == 0)
            {
                WarrningOnly = ResourceStrings.GetMessage(50429);
                dList.Clear();
                return dList;
            }
            foreach (int groupNo in groups)
            {
                DataPoint dMax = new DataPoint();
                dMax.Id = groupNo;
                dMax.Yuk = 0;
                dMax.Zaman = 0;
                dMax.DosyaPath = FileName;
                // Each group's marker is inserted at the front, so the markers end up in reverse
                // group order ahead of all data points.
                dList.Insert(0, dMax);
                // Group n's values occupy the 1000 records starting at 725+(n-1)*1000. Reading
                // stops early at the record equal to message 49005.
                for (int i = 725 + (groupNo - 1) * 1000; i < 725 + groupNo * 1000; i++)
                {
                    if (strPars[i].Trim() == ResourceStrings.GetMessage(49005))
                        break;

                    var vv = Convert.ToDouble(strPars[i].Replace('.', ','));
                    if (vv >= 0)
                    {
                        // Only values from 0 up to the group's threshold are kept, and Index
                        // records the source record position.
                        if (vv <= barTable.thresholds[groupNo])
                        {
                            dMax = new DataPoint();
                            dMax.Id = groupNo;
                            dMax.Yuk = vv;
                            dMax.Zaman = 0;
                            dMax.DosyaPath = FileName;
                            dMax.Index = i;
                            dList.Add(dMax);
                        }
                    }
                }
            }

            foreach (var group in dList.GroupBy(d => ReadId(d)))
            {
                BandGroup bandGroup = new BandGroup();
                bandGroup.owner = barTable;
                DataPoint[] positive = group.Where(IsPositive).ToArray();
                // Only groups with positive points get offsets; the others keep Zaman 0.
                if (positive.Any())
                {
                    bandGroup.maxValue = group.Max(d => ReadValueBase(d));
                    bandGroup.minValue = positive.Min(d => ReadValueScaled(d));
                    int maxVal = group.Where(bandGroup.IsMaxPoint).Max(d => ReadIndex(d));
                    int minVal = group.Where(bandGroup.IsMinPoint).Min(d => ReadIndexSafe(d));
                    double valDiff = 0.15;
                    var difVal = maxVal - minVal;
                    // The offset step is 15% of the index span, divided by the group size. For
                    // example, a span of 900-740 = 160 with 41 points gives 24/41 ≈ 0.585. Points
                    // in list order then get 0, 0.585, 1.17, and so on.
                    double tVal = (double)difVal * valDiff / (double)group.Count();
                    double aVal = 0;
                    foreach (var val in group)
                    {
                        val.Zaman = aVal;
                        aVal += tVal;
                    }
                }
            }
            return dList;
        }



        /// <summary>
        /// Чтение данных из файла CSU формата
        /// </summary>
        private List<DataPoint> ReadBarsFromDatabase(string FileName, out string WarrningOnly)
        {
            List<DataPoint> dList = null;


            BetonGrafikTableAdapter adap = null;
            DsAccess.BetonGrafikDataTable dt = null;

            WarrningOnly = "";
            dList = new List<DataPoint>();
            // A missing file returns an empty list with message 50522, formatted with the file
            // name.
            if (!CommonFuncs.FileExists(FileName))
            {
                if (dList != null) dList.Clear();
                WarrningOnly = string.Format(ResourceStrings.GetMessage(50522), FileName);
                return dList;
            }
            // SecondaryText is set before the query because the OleDb error log message below is
            // formatted from it.
            TextResources.SecondaryText = string.Format(ResourceStrings.GetMessage(50607), FileName);

            adap = new BetonGrafikTableAdapter();
            dt = new DsAccess.BetonGrafikDataTable();
            try
            {
                adap.Fill(dt, CommonFuncs.GetProviderStr());
            }
            catch (OleDbException e)
            {
                if (dList != null) dList.Clear();
                // A database error is merged into the warning and logged. Any other exception only
                // clears the table, so it ends in the no-data warning below.
                WarrningOnly = CommonFuncs.MergeErrMsg(e.Message, ResourceStrings.GetMessage(50706));
                long? errCode = null;
                ExceptionDataSetter.WriteLog(e, string.Format(ResourceStrings.GetMessage(50723), TextResources.SecondaryText), errCode, new string[0]);
                return dList;
            }
            catch (Exception ex)
            {
                dt = null;
                Logger.WriteLog(ex);
            }


            if (dt == null || dt.Rows.Count == 0)
            {
                if (dList != null) dList.Clear();
                WarrningOnly = ResourceStrings.GetMessage(50776);
                return dList;
            }

            // Scale is the first row's column value divided by 10; for example, 25 gives 2.5.
            Scale = Convert.ToDouble(dt.Rows[0][ResourceStrings.GetMessage(164)]) / 10;

            if (Scale <= 0)
            {
                WarrningOnly = ResourceStrings.GetMessage(50879);
                dList.Clear();
                return dList;
            }

            for (int i = 0; i < dt.Rows.Count; i++)
            {
                DsAccess.BetonGrafikRow row = (DsAccess.BetonGrafikRow)dt.Rows[i];

                int ss = 0;

                // An empty series ends the load with an empty list and the no-raw-data warning.
                if (string.IsNullOrEmpty(row.f1t32))
                {
                    if (dList != null) dList.Clear();
                    WarrningOnly = ResourceStrings.GetMessage(50776);
                    return dList;
                }

                // Each row holds tab-separated pairs of value and time. Empty entries are dropped
                // before pairing.
                string[] strPars = row.f1t32.Split(new string[] { "\t" }, StringSplitOptions.RemoveEmptyEntries);
                if (strPars.Length == 0)
                {
                    if (dList != null) dList.Clear();
                    WarrningOnly = ResourceStrings.GetMessage(51028);
                    return dList;
                }

                DataPoint dMax = new DataPoint();
                dMax.Id = i + 1;
                dMax.Yuk = 0;
                dMax.Zaman = 0;
                dMax.DosyaPath = FileName;
                dList.Insert(0, dMax);

                // Integer division ignores an unpaired trailing entry; for example, 5 entries give
                // 2 points.
                for (ss = 0; ss < (int)strPars.Length / 2; ss++)
                {
                    dMax = new DataPoint();
                    // Values are divided by Scale and get Id row+1, the same as that row's marker.
                    dMax.Yuk = Convert.ToDouble((strPars[2 * ss])) / Scale;
                    dMax.Zaman = Convert.ToDouble((strPars[2 * ss + 1]));
                    dMax.DosyaPath = FileName;
                    dMax.Id = i + 1;
                    dList.Add(dMax);
                }
            }
            return dList;
        }
    }
}
