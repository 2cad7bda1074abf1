/*
 * Managed delegate matching the OnInterfaceDataResp signature, hidden from COM.
 */
using System.Runtime.InteropServices;

namespace PlatInterfaceLib
{
    [ComVisible(false)]
    public delegate void _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler(int nCode, ref byte byteData);
}
