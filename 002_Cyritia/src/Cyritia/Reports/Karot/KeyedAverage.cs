namespace Helpers
{
    /// <summary>
    /// The average of one group of report rows under the group's key (the Karot reports store it on the rows of
    /// the group).
    /// </summary>
    public sealed class KeyedAverage<TKey, TValue>
    {
        public KeyedAverage(TKey key, TValue value)
        {
            Key = key;
            Value = value;
        }

        public TKey Key { get; private set; }

        public TValue Value { get; private set; }
    }
}
