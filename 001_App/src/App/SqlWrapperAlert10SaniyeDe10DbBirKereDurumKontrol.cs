namespace App
{
    using Entity;

    public static class SqlWrapperAlert10SaniyeDe10DbBirKereDurumKontrol
    {
        /// <summary>
        /// Checks that the lab database answers; throws when it does not.
        /// </summary>
        public static void LabDurumKontrolEt()
        {
            Veritabani.Calistir("SELECT 1");
        }
    }
}
