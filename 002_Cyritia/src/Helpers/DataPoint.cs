/*
 * Data point of a chart series with load, time, source path and position fields, plus a progress
 * figure derived from Baseline and OrgZaman.
 */
using System;
using BllHelper;

namespace Helpers
{
    public class DataPoint
    {
        public int Id { set; get; }

        public double Yuk { set; get; }

        public double Zaman { set; get; }

        public string DosyaPath { get; set; }

        public int Index { get; set; }

        public int RowIndex { get; set; }

        public double OrgZaman { get; set; }

        public double Baseline { get; set; }

        public decimal ComputeProgressPercent(decimal x1, decimal x2)
        {
            try
            {
                decimal diff = this.Baseline.ToDec() - this.OrgZaman.ToDec();

                decimal offset = this.Baseline.ToDec() - x2;

                // Example: Baseline 10, OrgZaman 4, x2 2 and x1 2 give (6 + 8) / 2 = 7, which
                // returns 0.07. Zero x1 throws DivideByZeroException to the caller.
                decimal relDiff = (diff + offset) / x1;

                if (relDiff > (decimal)1)
                {
                    return Math.Abs(relDiff) / 100;
                }
                else
                {
                    return 0;
                }


            }
            catch (Exception ex)
            {

                throw;
            }
        }
    }
}
