using System;
using System.IO;
using System.Linq;
using Mono.Data.Sqlite;
using Xunit;

// The reports read static settings and the adapters one static connection string: test classes run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Cyritia.Tests
{
    /// <summary>
    /// A fresh lab database made from db/lab.sql in a temporary folder; the TableAdapters are pointed at it.
    /// </summary>
    public sealed class LabDatabase : IDisposable
    {
        public LabDatabase()
        {
            Folder = Path.Combine(Path.GetTempPath(), "lab-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Folder);
            ConnectionString = "Data Source=" + Path.Combine(Folder, "lab.db");
            string script = string.Join("\n", File.ReadAllLines(SchemaFile()).Where(l => !l.TrimStart().StartsWith("--")));
            foreach (string statement in script.Split(';').Where(s => s.Trim().Length > 0))
            {
                Execute(statement);
            }
            Properties.Settings.Default.LabConnectionString = ConnectionString;
        }

        public string Folder { get; private set; }

        public string ConnectionString { get; private set; }

        /// <summary>Runs one statement; @p0, @p1 … take the values.</summary>
        public void Execute(string sql, params object[] values)
        {
            using (SqliteConnection connection = new SqliteConnection(ConnectionString))
            using (SqliteCommand command = new SqliteCommand(sql, connection))
            {
                for (int i = 0; i < values.Length; i++)
                {
                    command.Parameters.AddWithValue("@p" + i, values[i] ?? DBNull.Value);
                }
                connection.Open();
                command.ExecuteNonQuery();
            }
        }

        public void Dispose()
        {
            SqliteConnection.ClearAllPools();
            try
            {
                Directory.Delete(Folder, true);
            }
            catch (IOException)
            {
            }
        }

        private static string SchemaFile()
        {
            for (DirectoryInfo dir = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory); dir != null; dir = dir.Parent)
            {
                string path = Path.Combine(dir.FullName, "db", "lab.sql");
                if (File.Exists(path))
                {
                    return path;
                }
            }
            throw new FileNotFoundException("db/lab.sql not found above " + AppDomain.CurrentDomain.BaseDirectory);
        }
    }
}
