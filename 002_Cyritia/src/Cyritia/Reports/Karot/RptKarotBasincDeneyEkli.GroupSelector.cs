namespace Cyritia.Reports.Karot
{
    using System;
    using System.Linq;

    using vwGrafikKarotRow = Cyritia.DataSets.DsGrafik.vwGrafikKarotRow;
    using Helpers;

    public partial class RptKarotBasincDeneyEkli : BaseReport
    {
        private static Func<IGrouping<string, vwGrafikKarotRow>, KeyedAverage<string, double>> GroupSelector;
    }
}
