// Stand-in for the Toasts.Forms.Plugin (namespace Toasts.Forms.Plugin.Abstractions), which no
// registry serves: only the notification type that the views hand to UtilityService.ShowMessage.
namespace Toasts.Forms.Plugin.Abstractions
{
    public enum ToastNotificationType
    {
        Error
    }
}
