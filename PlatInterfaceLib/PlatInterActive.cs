using System.Runtime.InteropServices;

namespace PlatInterfaceLib
{
    /// <summary>
    /// The coclass interface: it carries IPlatInterActive's Guid, and CoClass makes New on it
    /// create PlatInterActiveClass, so callers get the methods and the events through one type.
    /// </summary>
    [ComImport]
    [Guid("3F80B2C1-C502-4381-831C-A6DD2EE8FACC")]
    [CoClass(typeof(PlatInterActiveClass))]
    public interface PlatInterActive : IPlatInterActive, _IPlatInterActiveEvents_Event
    {
    }
}
