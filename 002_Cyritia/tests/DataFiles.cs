using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace Cyritia.Tests
{
    /// <summary>Test machine data files written by a test into a temporary folder.</summary>
    public sealed class DataFiles : IDisposable
    {
        private readonly string folder = Path.Combine(Path.GetTempPath(), "grafik-" + Guid.NewGuid().ToString("N"));

        public DataFiles()
        {
            Directory.CreateDirectory(folder);
        }

        /// <summary>Writes the lines (header lines by index, then the data lines) joined by newline.</summary>
        public string Write(int headerLines, IDictionary<int, string> header, IEnumerable<string> data, string newline = "\n")
        {
            List<string> lines = Enumerable.Range(0, headerLines).Select(i => header.ContainsKey(i) ? header[i] : "").ToList();
            lines.AddRange(data);
            string path = Path.Combine(folder, Guid.NewGuid().ToString("N") + ".txt");
            File.WriteAllText(path, string.Join(newline, lines));
            return path;
        }

        public string Missing
        {
            get { return Path.Combine(folder, "yok.txt"); }
        }

        public void Dispose()
        {
            Directory.Delete(folder, true);
        }
    }
}
