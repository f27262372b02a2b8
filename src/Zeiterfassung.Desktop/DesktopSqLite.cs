using System;
using System.IO;
using SQLite.Net;
using Zeiterfassung.Data.Interface;

namespace Zeiterfassung.Desktop
{
    /// <summary>
    /// The local database: one connection to a file, by default in the user's data folder.
    /// </summary>
    public class DesktopSqLite : ISqLite
    {
        private readonly string _path;
        private SQLiteConnection _connection;

        public DesktopSqLite() : this(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Zeiterfassung", "Zeiterfassung.db3"))
        {
        }

        public DesktopSqLite(string path)
        {
            _path = path;
            IsNew = !File.Exists(path);
        }

        /// <summary>
        /// True when the file did not exist yet, so the database still has to be created.
        /// </summary>
        public bool IsNew { get; }

        public SQLiteConnection GetConnection()
        {
            if (_connection == null)
            {
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(_path)));
                _connection = new SQLiteConnection(_path);
            }
            return _connection;
        }
    }
}
