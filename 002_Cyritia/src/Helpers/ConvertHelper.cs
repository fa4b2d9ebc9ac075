using System;
using System.Globalization;

namespace Helpers
{
    /// <summary>
    /// Lenient conversions for values read from files and data rows: null, DBNull and text that does not parse give
    /// 0 (null for the nullable forms, "" for text). Text is read in the current culture.
    /// </summary>
    public static class ConvertHelper
    {
        public static double ToDouble(object value)
        {
            double result;
            if (value is string)
            {
                return double.TryParse(((string)value).Trim(), NumberStyles.Float | NumberStyles.AllowThousands, CultureInfo.CurrentCulture, out result) ? result : 0d;
            }
            return value is IConvertible && !(value is DBNull) ? Convert.ToDouble(value, CultureInfo.CurrentCulture) : 0d;
        }

        public static decimal ToDecimal(object value)
        {
            decimal result;
            if (value is string)
            {
                return decimal.TryParse(((string)value).Trim(), NumberStyles.Float | NumberStyles.AllowThousands, CultureInfo.CurrentCulture, out result) ? result : 0m;
            }
            return value is IConvertible && !(value is DBNull) ? Convert.ToDecimal(value, CultureInfo.CurrentCulture) : 0m;
        }

        public static int? ToNullableInt32(object value)
        {
            int result;
            if (value is string)
            {
                return int.TryParse(((string)value).Trim(), NumberStyles.Integer, CultureInfo.CurrentCulture, out result) ? result : (int?)null;
            }
            return value is IConvertible && !(value is DBNull) ? Convert.ToInt32(value, CultureInfo.CurrentCulture) : (int?)null;
        }

        public static int ToInt32(object value)
        {
            return ToNullableInt32(value).GetValueOrDefault();
        }

        public static int ToInt(object value)
        {
            return ToInt32(value);
        }

        public static string ToStr(object value)
        {
            return value == null || value is DBNull ? string.Empty : Convert.ToString(value, CultureInfo.CurrentCulture);
        }

        public static string ToStringValue(object value)
        {
            return ToStr(value);
        }

        public static decimal ObjectToDecimal(object value)
        {
            return ToDecimal(value);
        }

        public static double ToValue(object value)
        {
            return ToDouble(value);
        }
    }

    public static class ConvertExtensions
    {
        public static bool IsEmpty(this string value)
        {
            return string.IsNullOrEmpty(value);
        }

        public static bool VarMi(this string value)
        {
            return !string.IsNullOrEmpty(value);
        }

        public static double ToDouble(this object value)
        {
            return ConvertHelper.ToDouble(value);
        }

        public static decimal ToDecimal(this object value)
        {
            return ConvertHelper.ToDecimal(value);
        }

        public static int ToInt(this object value)
        {
            return ConvertHelper.ToInt32(value);
        }

        public static int? ToNullableInt(this object value)
        {
            return ConvertHelper.ToNullableInt32(value);
        }

        public static string ToStr(this object value)
        {
            return ConvertHelper.ToStr(value);
        }
    }
}

namespace BllHelper
{
    public static class DecimalExtensions
    {
        public static decimal ToDec(this double value)
        {
            return Convert.ToDecimal(value);
        }
    }
}
