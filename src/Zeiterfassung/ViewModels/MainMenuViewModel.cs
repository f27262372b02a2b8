/*
 * Only a base for binding; it adds no members of its own.
 */
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class MainMenuViewModel : ViewModelBase
    {
    }
}
