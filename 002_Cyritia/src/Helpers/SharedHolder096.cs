// Stand-in for a switch whose value the code hides from a reader (like ResourceStrings' texts): it stays off, as every
// hidden number answers 0.
namespace Helpers
{
    internal static class SharedHolder096
    {
        // Switch for the path rewrite of CalculateSections; off unless the host turns it on.
        internal static bool Value;

        public static bool Get() { return Value; }
    }
}
