namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// Licence levels of DeviceUserInfo.LicenceLevel, numbered as CommonConstants.LicenceLevel
    /// (0 is no level).
    /// </summary>
    public enum LicenceLevel
    {
        Basic = 1,
        Medium = 2,
        Premium = 3,
        SuperPremium = 4,
        FlexBasic = 5,
        FlexPremium = 6
    }
}
