namespace App
{
    using System;

    public static class LogHelper
    {
        public static void Error(Exception ex, long? labId, params string[] degerler)
        {
            ExceptionLogger.Kaydet(ex, labId, degerler);
        }
    }
}
