using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class SystemSettingsMenuViewModel : ViewModelBase
    {
    }
}
