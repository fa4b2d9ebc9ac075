// Stand-in for DevExpress.Utils (DevExpress): the value types the report and chart code of 002_Cyritia uses.
namespace DevExpress.Utils
{
    public enum DefaultBoolean
    {
        True,
        False
    }

    /// <summary>A point with float coordinates (control locations in a report layout).</summary>
    public partial struct PointFloat
    {
        public PointFloat(float x, float y)
        {
            X = x;
            Y = y;
        }

        public float X { get; set; }

        public float Y { get; set; }
    }
}

namespace DevExpress.Utils
{
    /// <summary>The list behind the stand-in's collections: count, index and enumeration; each collection adds its own members.</summary>
    public abstract partial class ItemList<T> : System.Collections.Generic.IEnumerable<T>
    {
        protected readonly System.Collections.Generic.List<T> items = new System.Collections.Generic.List<T>();

        public int Count
        {
            get { return items.Count; }
        }

        public T this[int index]
        {
            get { return items[index]; }
        }

        public System.Collections.Generic.IEnumerator<T> GetEnumerator()
        {
            return items.GetEnumerator();
        }

        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
        {
            return items.GetEnumerator();
        }
    }
}
