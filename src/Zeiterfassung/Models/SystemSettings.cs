/*
 * Holds the web-service base address; ServerUrl appends each path to it with no separator added.
 */
using System;
using SQLite;

namespace Zeiterfassung.Models
{
    public class SystemSettings
    {
        [PrimaryKey, AutoIncrement]
        public int Id { get; set; }
        public string WebServiceBaseUrl { get; set; }
        public DateTime DateLastSynced { get; set; }
    }
}
