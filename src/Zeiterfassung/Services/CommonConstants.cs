/*
 * Holds shared constants: a connection timeout value and three enums for licence levels, booking
 * button actions and project statuses. Each enum member has an explicit number starting at zero,
 * so casts between integers and these enums stay stable.
 */
using System;

namespace Zeiterfassung.Services
{
  public class CommonConstants
  {
    public const Int32 ConnectionTimeOut = 30;

    public enum LicenceLevel
    {
      None = 0,
      Kunden = 1,
      Projekt = 2,
      Auftrag = 3,
      Taetigkeiten = 4,
      Kostenstellen = 5,
      FlexKostenstellen = 6
    }

    public enum BookingButtonAction
    {
      None = 0,
      KommtStart = 1,
      KommtEnd = 2,
      GehtStart = 3,
      GehtEnd = 4,
      VolStart = 5,
      VolEnd = 6
    }

    public enum ProjectStatus
    {
      Auto = 0,
      Kommt = 1,
      Geht = 2,
      Auftrag = 3,
      AuftrD = 4,
      AuftrP = 5,
      AuftrEnde = 6
    }
  }
}
