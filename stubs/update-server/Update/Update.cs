// Stand-in for the outside updater Update.exe that Arbeitszeiterfassung downloads from update.example
// and starts (Form_Splash.call_update). It reads update.ini beside itself in AppPath ([update] AppPath,
// PrgPath, alteDatei, neueDatei) and replaces alteDatei in PrgPath by neueDatei from AppPath; no more.
// (The AppPath argument is not used: Mono's Process.Start drops the backslash in it.)
using System.Collections.Generic;
using System.IO;

static class Update
{
    static void Main()
    {
        var werte = new Dictionary<string, string>(System.StringComparer.OrdinalIgnoreCase);
        foreach (var zeile in File.ReadAllLines(Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "update.ini")))
        {
            int i = zeile.IndexOf('=');
            if (i > 0) werte[zeile.Substring(0, i).Trim()] = zeile.Substring(i + 1).Trim().Trim('"');
        }
        File.Copy(Path.Combine(werte["AppPath"], werte["neueDatei"]), Path.Combine(werte["PrgPath"], werte["alteDatei"]), true);
    }
}
