/*
 * Turns a CRLF-separated text record, read through ReadFileText, into DataPoint lists for a chart,
 * with three layouts: summary, detail and tab-separated. Each parser reads values from fixed line
 * positions, derives the shared Scale field from them and divides every Yuk reading by it, so
 * Scale holds whatever the last parser set. Failures usually come back as an empty list with a
 * message in the out string, but two detail-record cases throw instead. Every parser inserts a
 * zero point (Yuk 0, Zaman 0) at the head of the list, and each point carries the file path in
 * DosyaPath.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace Helpers
{

    /// <summary>
    /// 图表数据生成
    /// </summary>
    public partial class ChartBuilder
    {
        #region 数据文件解析
        /// <summary>
        /// 根据上传的文件转换为图表数据点（汇总文件）
        /// </summary>
        /// <param name="fileContent">上传的文件</param>
        /// <param name="error">异常后状态</param>
        /// <returns></returns>
        private List<DataPoint> ParseSummaryRecord(string fileContent, out string error)
        {
            List<DataPoint> points = new List<DataPoint>();
            string text = ReadFileText(fileContent, out error);
            // A non-empty read error is passed straight back to the caller with an empty list.
            if (!error.IsEmpty())
            {
                points.Clear();
                return points;
            }

            string[] txts = text.Split(new string[] { "\r\n" }, StringSplitOptions.None);
            double unitAmount
            = txts[4].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble();
            double tDirectoryAmount
            = txts[5].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble();
            double tHeightAmount
            = txts[6].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble();
            // A second value below 1 is treated as a circular section, giving π·d²/4/1000: for d =
            // 10 that is about 0.0785. Otherwise the first and third values are multiplied, so 20
            // and 5 give 0.1.
            if (tDirectoryAmount < 1)
            {
                //圆形断面
                Scale
                = Math.PI * Math.Pow(unitAmount, 2) / 4 / 1000;
            }
            else
            {
                Scale
                = unitAmount * tHeightAmount / 1000;
            }
            // Any zero or negative Scale is rejected here, because each reading is divided by it
            // below.
            if (Scale <= 0)
            {
                error = "读取大病金额失败,请重试。";
                points.Clear();
                return points;
            }
            else
            {
                double position = 0;
                // Readings start after the first 15 lines, one per line.
                var okTxts = txts.Skip(15).ToArray();

                points.Insert(0, new DataPoint() { Id = 1, Yuk = 0, Zaman = 0, DosyaPath = fileContent });

                for (int i = 0; i < okTxts.Length; i++)
                {
                    string item = okTxts[i];
                    // A '.' in the reading is swapped for ',' before conversion, and the reading is
                    // divided by the scale.
                    points.Add(new DataPoint() { Id = 1, Yuk = item.Replace('.', ',').ToDouble() / Scale, Zaman = position, DosyaPath = fileContent });

                    // Zaman is not read from the file. Each reading advances it by 0.79, so the
                    // third reading sits at 1.58.
                    position += 0.79;
                }
                // The last two entries are removed, so the final two lines after the header never
                // reach the chart.
                points.RemoveAt(points.Count - 1);
                points.RemoveAt(points.Count - 1);
                return points;
            }
        }
 
        /// <summary>
        /// 根据明细文件取值
        /// </summary>
        /// <param name="fileContent">上传的文件</param>
        /// <param name="error">异常后状态</param>
        /// <returns></returns>
        private List<DataPoint> ParseDetailRecord(string fileContent, out string error)
        {
            List<DataPoint> points = new List<DataPoint>();
            string text = ReadFileText(fileContent, out error);
            if (!error.IsEmpty())
            {
                points.Clear();
                return points;
            }

            string[] txts = text.Split(new string[] { "\r\n" }, StringSplitOptions.None);
            if (txts.Length < 234)
            {
                error = "该文件格式不正确,请重新确认!";
                points.Clear();
                return points;
            }

            Scale
                = (double)(txts[74].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).ToDecimal() / 10);
            if (Scale <= 0)
            {
                error = "读取大病金额失败,请重试。";
                points.Clear();
                return points;
            }

            List<int> links = new List<int>();
            for (int i = 74; i < 94; i++)
            {
                if (txts[i].Trim() == "\0")
                {
                    break;
                }
                links.Add(i - 73);
            }

            if (links.Count == 0)
            {
                error = "请输入正确的派发金额，并且重新获取任务";
                points.Clear();
                return points;
            }

            for (int i = 214; i < 234; i++)
            {
                string item = txts[i];
                if (!item.Equals("\0"))
                {
                    points.Clear();
                    error = string.Format("文件格式不正确，请输入正确的明细文件({0}:{1})", fileContent, i);
                    return points;
                }
            }

            int fIssue = 0;

            for (int i = 400; i < txts.Length; i++)
            {
                int temp = txts[i].ToInt();
                if (temp == 2000)
                {
                    fIssue = i + 3; //数据行在 2000 往后 +3
                    break;
                }
            }

            if (fIssue == 0)
            {
                points.Clear();
                Exception eee = new Exception("参数不正确或者缺失导致错误!");
                eee.Data.Add(Path.GetFileName(fileContent), fileContent);
                // This case throws instead of returning an error, with the file name mapped to the
                // full path in the exception's Data.
                throw eee;
            }
            int lengt = txts.Length;
            foreach (int item in links)
            {
                // Each channel's zero point goes to index 0, ahead of any points already added for
                // earlier channels.
                points.Insert(0, new DataPoint() { Id = item, Yuk = 0, Zaman = 0, DosyaPath = fileContent });
                for (int i = fIssue + (item - 1) * 10000; i < fIssue + item * 10000; i += 2)
                {
                    // Running past the end of the text throws with a formatted message rather than
                    // returning an empty list.
                    if (i + 1 >= lengt)
                    {
                        error = string.Format(ResourceStrings.GetMessage(49721), Path.GetFileName(fileContent), i);
                        throw new Exception(error);
                    }
                    // A "\0" on either line of the pair ends that channel early.
                    if (txts[i].Trim() == "\0")
                        break;

                    if (txts[i + 1].Trim() == "\0")
                        break;

                    // Only Yuk is scaled; Zaman is taken from the following line as it stands.
                    points.Add(new DataPoint() { Id = item, Yuk = txts[i].Replace('.', ',').ToDouble() / Scale, Zaman = txts[i + 1].Replace('.', ',').ToDouble(), DosyaPath = fileContent });
                }
            }

            return points;
        }

        /// <summary>
        /// 根据上传的文件转换为图表数据点（制表符分隔文件）
        /// </summary>
        /// <param name="fileContent">上传的文件</param>
        /// <param name="error">异常后状态</param>
        /// <returns></returns>
        private List<DataPoint> ParseTabbedRecord(string fileContent, out string error)
        {
            List<DataPoint> points = new List<DataPoint>();

            string text = ReadFileText(fileContent, out error);
            if (!error.IsEmpty())//读取 错误
            {
                points.Clear();
                return points;
            }
            string[] txts = text.Split(new string[] { "\r\n" }, StringSplitOptions.None);

            string fileName = txts[4].Trim();
            if (fileName == "个别人发")
            {
                double unitAmount = txts[20].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble();
                double tDirectoryAmount = txts[21].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble();
                double tHeightAmount = txts[22].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble();
                if (tDirectoryAmount < 1)
                {
                    Scale = Math.PI * Math.Pow(unitAmount, 2) / 4 / 1000;
                }
                else
                {
                    Scale = unitAmount * tHeightAmount / 1000;
                }
            }
            else if (fileName == "合同    名称")
            {
                double unitAmount = txts[20].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble();
                Scale = Math.PI * Math.Pow(unitAmount, 2) / 4 / 1000;
            }
            else
            {
                error = "请重新确认该文件是否为所属的" + fileName;
                points.Clear();
                return points;
            }

            if (Scale <= 0)
            {
                error = "读取大病金额失败,请重试。";
                points.Clear();
                return points;
            }

            var okTxts = txts.Skip(43).ToArray();
            int fIssue = txts[18].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToInt();

            points.Insert(0, new DataPoint() { Id = fIssue, Yuk = 0, Zaman = 0, DosyaPath = fileContent });

            for (int i = 0; i < okTxts.Length; i++)
            {
                string item = okTxts[i];
                string[] parts = item.Split(new char[] { '\t' });

                // A one-field line is a marker. If it is blank or not an integer, parsing stops.
                // Otherwise its integer becomes the Id for the rows that follow.
                if (parts.Length == 1)
                {
                    string value = parts[0].Trim();
                    if (value.IsEmpty())
                    {
                        break;
                    }
                    int? number = value.ToNullableInt();
                    if (!number.HasValue)
                    {
                        break;
                    }
                    fIssue = value.ToInt();
                    // Together with the loop increment, this skips the 23 lines after the marker:
                    // a marker at i = 10 resumes reading at i = 34.
                    i += 23;
                }
                else
                {
                    // Exactly two fields is a format error. With three or more fields, field 2
                    // becomes the scaled Yuk and field 1 becomes Zaman.
                    if (parts.Length == 2)
                    {
                        error = string.Format(ResourceStrings.GetMessage(50075), fileContent, i);
                        points.Clear();
                        return points;
                    }
                    points.Add(new DataPoint() { Id = fIssue, Yuk = parts[2].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble() / Scale, Zaman = parts[1].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)).Trim().ToDouble(), DosyaPath = fileContent });
                }
            }
            return points;
        }
        #endregion
    }
}
