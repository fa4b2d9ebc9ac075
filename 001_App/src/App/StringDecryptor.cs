namespace App
{
    /// <summary>
    /// Stand-in for the hidden string table of the original build. The texts are not part of the
    /// project, so every id answers its own number as text.
    /// </summary>
    internal static class StringDecryptor
    {
        internal static string Get(int id)
        {
            return id.ToString();
        }
    }
}
