/*
 * Declares a dispatch-only COM event interface; the COM source calls its two callbacks by DispId,
 * one passing a BSTR string of XML data and one passing byte data.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PlatInterfaceLib
{
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("3CBB2702-C936-4ED4-9E9B-D955F02F7E4F")]
    [ComImport]
    public interface _IPlatInterActiveEvents
    {
        /// <summary>
        /// DispId 1 selects this callback when invoked through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void OnInterfaceXMLResp(int nCode, int nDataLen, [MarshalAs(UnmanagedType.BStr)] string XmlData);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnInterfaceDataResp(int nCode, ref byte byteData);
    }
}
