using System;
using XamarinPlatform;

namespace Zeiterfassung.Desktop
{
    public static class Program
    {
        /// <summary>
        /// The start on this machine, as a phone platform's start does it: the platform, its
        /// services and the local database, then the app, its main page shown on the screen
        /// (the console stand-in).
        /// </summary>
        public static void Main()
        {
            DesktopPlatform.Init(new DesktopSqLite());
            new ConsoleScreen(new App(), Console.Out).Run(Console.In);
        }
    }
}
