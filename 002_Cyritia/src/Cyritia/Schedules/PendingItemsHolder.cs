/*
 * Holds one process-wide list of pending items in a static field, which is null until some code
 * assigns it.
 */
using System.Windows.Forms;
using System.Collections;
using system = System.Collections.Generic;

namespace Cyritia.Schedules
{
    internal sealed class PendingItemsHolder
    {
        internal static System.Collections.IList PendingItems;
    }
}
