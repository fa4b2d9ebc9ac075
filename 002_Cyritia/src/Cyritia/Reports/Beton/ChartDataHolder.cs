using System;
using System.Data;
using Helpers;
using Mono.Data.Sqlite;

namespace Cyritia.Reports.Beton
{
    /// <summary>
    /// A company's own chart table in the lab database (the company-specific chart variant of the concrete reports):
    /// GetTable reads the table named TableAdi; IsEmpty tells that it gave no rows.
    /// </summary>
    public class ChartDataHolder
    {
        public string TableAdi { get; set; }

        public bool IsEmpty { get; private set; }

        public string Baslik
        {
            get { return TableAdi; }
        }

        public DataTable GetTable()
        {
            var table = new DataTable();
            try
            {
                // A table name cannot be a parameter: it is quoted as an identifier.
                using (var adapter = new SqliteDataAdapter("SELECT * FROM \"" + TableAdi.Replace("\"", "\"\"") + "\"",
                    Properties.Settings.Default.LabConnectionString))
                {
                    adapter.Fill(table);
                }
                IsEmpty = table.Rows.Count == 0;
                return table;
            }
            catch (Exception ex)
            {
                ErrorReporter.LogError(ex, this, table);
                throw;
            }
        }
    }
}
