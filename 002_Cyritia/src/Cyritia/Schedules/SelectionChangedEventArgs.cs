using System;

namespace Cyritia.Schedules
{
    /// <summary>
    /// Arguments of SelectionChangedHandler.
    /// </summary>
    internal class SelectionChangedEventArgs : EventArgs
    {
    }
}
