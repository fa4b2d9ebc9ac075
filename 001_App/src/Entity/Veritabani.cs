namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Configuration;
    using System.Globalization;
    using System.Reflection;
    using Mono.Data.Sqlite;

    /// <summary>
    /// The lab database (SQLite, connection string "Lab" of the program's config). Values go in as
    /// parameters, given as name/value pairs; a row is mapped onto the properties that carry its
    /// column names.
    /// </summary>
    public static class Veritabani
    {
        public static SqliteConnection Baglan()
        {
            SqliteConnection baglanti = new SqliteConnection(ConfigurationManager.ConnectionStrings["Lab"].ConnectionString);
            baglanti.Open();
            return baglanti;
        }

        public static int Calistir(string sql, params object[] parametreler)
        {
            using (SqliteConnection baglanti = Baglan())
            using (SqliteCommand komut = Komut(baglanti, sql, parametreler))
            {
                return komut.ExecuteNonQuery();
            }
        }

        public static List<T> Getir<T>(string sql, params object[] parametreler) where T : new()
        {
            List<T> liste = new List<T>();
            using (SqliteConnection baglanti = Baglan())
            using (SqliteCommand komut = Komut(baglanti, sql, parametreler))
            using (SqliteDataReader okuyucu = komut.ExecuteReader())
            {
                while (okuyucu.Read())
                {
                    T kayit = new T();
                    for (int i = 0; i < okuyucu.FieldCount; i++)
                    {
                        PropertyInfo ozellik = typeof(T).GetProperty(okuyucu.GetName(i));
                        if (ozellik == null || !ozellik.CanWrite || okuyucu.IsDBNull(i))
                        {
                            continue;
                        }
                        Type tip = Nullable.GetUnderlyingType(ozellik.PropertyType) ?? ozellik.PropertyType;
                        object deger = okuyucu.GetValue(i);
                        ozellik.SetValue(kayit, tip == typeof(Guid) ? new Guid(Convert.ToString(deger)) : Convert.ChangeType(deger, tip, CultureInfo.InvariantCulture), null);
                    }
                    liste.Add(kayit);
                }
            }
            return liste;
        }

        private static SqliteCommand Komut(SqliteConnection baglanti, string sql, object[] parametreler)
        {
            SqliteCommand komut = new SqliteCommand(sql, baglanti);
            for (int i = 0; i + 1 < parametreler.Length; i += 2)
            {
                object deger = parametreler[i + 1];
                // Guids and dates are kept as text in one form, so they compare and read back as written.
                if (deger is Guid)
                {
                    deger = deger.ToString();
                }
                else if (deger is DateTime)
                {
                    deger = ((DateTime)deger).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
                }
                komut.Parameters.AddWithValue((string)parametreler[i], deger ?? DBNull.Value);
            }
            return komut;
        }
    }
}
