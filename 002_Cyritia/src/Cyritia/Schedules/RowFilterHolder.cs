/*
 * Keeps one process-wide predicate over ScheduleEntry rows in a static field, null until assigned.
 */
using System;
using System.Windows.Forms;
using system = System.Collections.Generic;

namespace Cyritia.Schedules
{
    internal sealed class RowFilterHolder
    {
        internal static System.Predicate<ScheduleEntry> RowFilter;
    }
}
