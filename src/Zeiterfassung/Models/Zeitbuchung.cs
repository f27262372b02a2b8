/*
 * One booking, stored locally with an auto-incremented Id and posted as JSON to api/Zeitbuchung.
 */
using System;
using SQLite;

namespace Zeiterfassung.Models
{
    public class Zeitbuchung
    {
        [PrimaryKey, AutoIncrement]
        public int Id { get; set; }
        public string PersNr { get; set; }
        public string DateEntered { get; set; }
        public string BookingTime { get; set; }
        public DateTime BookingDate { get; set; }
        public DateTime Zeit { get; set; }
        public int Status { get; set; }
        public string Terminal { get; set; }
        public string HandyImei { get; set; }
        public int ProjectId { get; set; }
        public string OrderNumber { get; set; }
        public int ActivityId { get; set; }
        public string Memo { get; set; }
        /// <summary>
        /// 0 until a post succeeds, then 1; UpdateServerWithOfflineData sends the rows still at 0.
        /// </summary>
        public int PostedToServer { get; set; }
    }
}
