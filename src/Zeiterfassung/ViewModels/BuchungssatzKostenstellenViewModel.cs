using Zeiterfassung.Models;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// Books the chosen cost centre, and the flex cost centre when one was chosen: the cost centre
    /// goes in ProjectId, the flex cost centre in ActivityId.
    /// </summary>
    public class BuchungssatzKostenstellenViewModel : ViewModelBase
    {
        public Kostenstellen Kostenstellen => BuchungssatzSummaryViewModel.Kostenstellen;
        public FlexKostenstellen FlexKostenstellen => BuchungssatzSummaryViewModel.FlexKostenstellen;

        public Zeitbuchung Speichern()
        {
            return BuchungssatzSummaryViewModel.SaveBuchung(Kostenstellen?.Id ?? 0, null, FlexKostenstellen?.Id ?? 0);
        }
    }
}
