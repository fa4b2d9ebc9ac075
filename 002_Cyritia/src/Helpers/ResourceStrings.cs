using System.Globalization;

namespace Helpers
{
    /// <summary>
    /// Stand-in for the part's hidden text table (not part of the project): every id answers its own number as text,
    /// so that two hidden texts stay apart. Nothing is decoded.
    /// </summary>
    public static class ResourceStrings
    {
        public static string GetMessage(int id)
        {
            return id.ToString(CultureInfo.InvariantCulture);
        }
    }
}
