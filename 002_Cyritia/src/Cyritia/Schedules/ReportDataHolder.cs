/*
 * Shares one DataSet through a static field, null until some code assigns it.
 */
namespace Cyritia.Schedules
{
    internal sealed class ReportDataHolder
    {
        internal static System.Data.DataSet Dataset;
    }
}
