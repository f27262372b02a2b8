using Zeiterfassung.Models;

namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// The choices made on the selection pages, carried to the booking pages.
    /// </summary>
    public class BuchungssatzSummaryViewModel
    {
        public static Kunden Kunden { get; set; }
        public static Projekt Projekt { get; set; }
        public static Auftrag Auftrag { get; set; }
        public static AuftragPositionen AuftragPositionen { get; set; }
        public static Kostenstellen Kostenstellen { get; set; }
        public static FlexKostenstellen FlexKostenstellen { get; set; }
    }
}
