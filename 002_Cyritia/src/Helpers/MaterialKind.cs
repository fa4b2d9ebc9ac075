/*
 * Holds four fixed string constants, one per material or test kind.
 */
namespace Helpers
{
    /// <summary>
    /// Constants are compile-time values read through the type name, without an instance.
    /// </summary>
    public struct MaterialKind
    {
        public const string Concrete = "Beton";
        public const string Steel = "Çelik";
        public const string CoreSample = "Karot";
        public const string ReboundHammer = "TestÇekici";
    }
}
