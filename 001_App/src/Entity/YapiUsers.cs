namespace Entity
{
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;

    /// <summary>
    /// A user of a building (table YapiUsers), keyed by UserName and YapiAdi; ckanabilir is 1 once
    /// sent and 0 after a refusal.
    /// </summary>
    public class YapiUsers
    {
        public string UserName { get; set; }
        public string YapiAdi { get; set; }
        public string Ada { get; set; }
        public int ckanabilir { get; set; }

        /// <summary>
        /// The user name under the name the service contract uses.
        /// </summary>
        public string KullaniciAdi
        {
            get { return UserName; }
        }
    }

    public class PrmYapiUsers
    {
    }

    public static class YapiUsersBLL
    {
        public static List<YapiUsers> YapiUsersGetir(PrmYapiUsers prm, SqlTransaction tran)
        {
            return Veritabani.Getir<YapiUsers>("SELECT * FROM YapiUsers ORDER BY YapiAdi, UserName");
        }

        public static void YapiUsersDegistir(YapiUsers yapiUsers, SqlTransaction tran)
        {
            Veritabani.Calistir("UPDATE YapiUsers SET ckanabilir = @ckanabilir WHERE UserName = @UserName AND YapiAdi = @YapiAdi", "@ckanabilir", yapiUsers.ckanabilir, "@UserName", yapiUsers.UserName, "@YapiAdi", yapiUsers.YapiAdi);
        }
    }
}
