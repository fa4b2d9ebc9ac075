namespace App
{
    using System;

    /// <summary>
    /// Thrown when a switch meets a value that none of its cases handles.
    /// </summary>
    public class SwitchStatementCaseNullValueException : Exception
    {
        public SwitchStatementCaseNullValueException(string name, object value, string message)
            : base(message + " " + name + ": " + value)
        {
        }
    }
}
