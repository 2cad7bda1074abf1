using System.Runtime.InteropServices;

namespace PlatInterfaceLib
{
    /// <summary>
    /// The sink the event provider advises for one handler. It receives the control's events
    /// through IDispatch and forwards each to its delegate; an event with no delegate is ignored.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IPlatInterActiveEvents_SinkHelper : _IPlatInterActiveEvents
    {
        public _IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler m_OnInterfaceXMLRespDelegate;

        public _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler m_OnInterfaceDataRespDelegate;

        /// <summary>
        /// The Advise cookie of this sink's connection; zero until the provider stores it.
        /// </summary>
        public int m_dwCookie;

        internal _IPlatInterActiveEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnInterfaceXMLRespDelegate = null;
            m_OnInterfaceDataRespDelegate = null;
        }

        public void OnInterfaceXMLResp(int nCode, int nDataLen, string XmlData)
        {
            if (m_OnInterfaceXMLRespDelegate != null)
            {
                m_OnInterfaceXMLRespDelegate(nCode, nDataLen, XmlData);
            }
        }

        /// <summary>
        /// byteData stays by reference, so a change the handler makes goes back to the control.
        /// </summary>
        public void OnInterfaceDataResp(int nCode, ref byte byteData)
        {
            if (m_OnInterfaceDataRespDelegate != null)
            {
                m_OnInterfaceDataRespDelegate(nCode, ref byteData);
            }
        }
    }
}
