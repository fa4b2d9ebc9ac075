namespace Cyritia.Tanimlamalar.Grafik
{
    /// <summary>Program codes of the test machines' data files (the column DosyaProgram), as ChartBuilder reads them.</summary>
    public enum Program
    {
        Beton = 6,
        Agrfk = 12,
        Celik = 26
    }
}
