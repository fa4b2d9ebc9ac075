using System;
using System.IO;
using Helpers;
using Xunit;

namespace Cyritia.Tests
{
    public class LoggerTests
    {
        [Fact]
        public void WriteLogAppendsToTheLogFileInTheProgramFolder()
        {
            string text = "deneme " + Guid.NewGuid();
            Exception ex = new InvalidOperationException("bozuk " + Guid.NewGuid());
            ExceptionDataSetter.Set(ex, "dosya", "a.txt");

            Logger.WriteLog(text);
            ex.WriteLog();

            Assert.Equal(System.Windows.Forms.Application.StartupPath, Path.GetDirectoryName(Logger.LogFilePath));
            string log = File.ReadAllText(Logger.LogFilePath);
            Assert.Contains(text, log);
            Assert.Contains("System.InvalidOperationException: " + ex.Message, log);
            Assert.Contains("dosya = a.txt", log);
        }

        [Fact]
        public void ProgressPercentIsTheRelativeDifferenceAboveOne()
        {
            DataPoint point = new DataPoint { Baseline = 10, OrgZaman = 4 };

            Assert.Equal(0.05m, point.ComputeProgressPercent(2, 6));
            Assert.Equal(0m, point.ComputeProgressPercent(20, 6));
            Assert.Throws<DivideByZeroException>(() => point.ComputeProgressPercent(0, 6));
        }
    }
}
