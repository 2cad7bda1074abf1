using System.Runtime.InteropServices;

namespace PlatInterfaceLib
{
    /// <summary>
    /// Managed events of _IPlatInterActiveEvents. ComEventInterface sends every add and remove on
    /// the COM object to the event provider, which connects a sink for each handler.
    /// </summary>
    [ComEventInterface(typeof(_IPlatInterActiveEvents), typeof(_IPlatInterActiveEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _IPlatInterActiveEvents_Event
    {
        event _IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler OnInterfaceXMLResp;

        event _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler OnInterfaceDataResp;
    }
}
