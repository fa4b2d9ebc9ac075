// Stand-in for DevExpress.Utils (DevExpress): the value types the report and chart code of 002_Cyritia uses.
namespace DevExpress.Utils
{
    public enum DefaultBoolean
    {
        True,
        False,
        Default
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
