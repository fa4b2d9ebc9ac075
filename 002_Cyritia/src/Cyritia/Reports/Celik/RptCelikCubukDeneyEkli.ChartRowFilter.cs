using Helpers;
using Cyritia.DataSets;

namespace Cyritia.Reports.Celik
{
    /// <summary>
    /// Çelik Endüstrisi için, Çubuk ve deney numunesi eklenmiş Akış grafik yazdırma formu.
    /// </summary>
    public partial class RptCelikCubukDeneyEkli : BaseReport
    {
        private sealed class ChartRowFilter
        {
            public DsGrafik.vwGrafikCelikRow CurrentRow;

            /// <summary>
            /// CurrentRow must be set before calling. A point matches when its derived value equals
            /// the row's value after ConvertHelper conversion.
            /// </summary>
            public bool Matches(DataPoint t)
            {
                return t.Id == ConvertHelper.ToValue(CurrentRow.AnmaCap);
            }
        }
    }
}
