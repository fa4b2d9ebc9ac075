namespace Cyritia.Schedules
{
    /// <summary>
    /// An entry that RowFilterHolder's predicate is applied to.
    /// </summary>
    internal class ScheduleEntry
    {
    }
}
