namespace App
{
    using System;
    using System.Data.SqlClient;
    using Entity;

    public static class SqlWrapperGuncellemeWebFormuDatalariniKaydet
    {
        /// <summary>
        /// Writes one row of update statistics (table GuncellemeIstatistik); tip 2 is a sync run
        /// started by the program.
        /// </summary>
        public static void InserUpdateStats(int tip, SqlTransaction tran)
        {
            Veritabani.Calistir("INSERT INTO GuncellemeIstatistik (Tip, BilgisayarAdi, Tarih) VALUES (@Tip, @BilgisayarAdi, @Tarih)",
                "@Tip", tip, "@BilgisayarAdi", Environment.MachineName, "@Tarih", DateTime.Now);
        }
    }
}
