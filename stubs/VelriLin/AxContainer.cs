// Stand-in for the ActiveX container that Windows' AxHost is and Mono's is not: Mono's AxHost
// creates no control and attaches none. This hands a created control to a wrapper, so that its
// GetOcx gives it back, then calls the wrapper's own AttachInterfaces.
using System.Reflection;
using System.Windows.Forms;

namespace VelriLin
{
    public static class AxContainer
    {
        public static void Site(AxHost wrapper, object control)
        {
            const BindingFlags nonPublicInstance = BindingFlags.Instance | BindingFlags.NonPublic;
            typeof(AxHost).GetField("instance", nonPublicInstance).SetValue(wrapper, control);
            typeof(AxHost).GetMethod("AttachInterfaces", nonPublicInstance).Invoke(wrapper, null);
        }
    }
}
