namespace App
{
    /// <summary>
    /// Weight of an alert; a higher value ranks first in the list.
    /// </summary>
    public enum Priority
    {
        None,
        Low,
        Medium,
        High,
        Critical
    }
}
