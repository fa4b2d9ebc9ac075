namespace App
{
    using System;

    internal class StatusEventArgs : EventArgs
    {
    }

    internal class RequestFailedEventArgs : EventArgs
    {
    }
}
