/*
 * Registers an ILocalTimeZone implementation with the Xamarin.Forms dependency service that always
 * reports the fixed name "UTC".
 */
using HACCP.Core.Interfaces;
using HACCP.Droid.Custom;
using Java.Util;
using Xamarin.Forms;
[assembly: Dependency(typeof(LocalTimeZone))]
namespace HACCP.Droid.Custom
{
    class LocalTimeZone : ILocalTimeZone
    {
        public string GetLocalTimeZone()
        {
            return "UTC";
        }
    }
}
