// Stand-in for the upgrade tool's runtime helper Artinsoft.VB6.Utils, which cannot be had here:
// it only reports the name of an element that the upgrade left without a .NET counterpart.
using System.Diagnostics;

namespace Artinsoft.VB6.Utils
{
    public static class NotUpgradedHelper
    {
        public static void NotifyNotUpgradedElement(string elementName)
        {
            Trace.WriteLine("Not upgraded: " + elementName);
        }
    }
}
