/*
 * Managed delegate matching OnInterfaceXMLResp, with XmlData marshalled as a BSTR; hidden from
 * COM.
 */
using System.Runtime.InteropServices;

namespace PlatInterfaceLib
{
    [ComVisible(false)]
    public delegate void _IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler(int nCode, int nDataLen, [MarshalAs(UnmanagedType.BStr)] string XmlData);
}
