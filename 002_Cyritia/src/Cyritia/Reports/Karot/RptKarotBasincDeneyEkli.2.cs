using DevExpress.XtraReports.UI;

namespace Cyritia.Reports.Karot
{
    public partial class RptKarotBasincDeneyEkli : BaseReport
    {
    }
}
