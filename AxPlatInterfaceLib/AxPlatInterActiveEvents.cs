/*
 * Adapts COM event callbacks into .NET events. The sink class receives each callback, packs its
 * arguments into an event-argument object, and hands that object to the owning AxPlatInterActive
 * control's raise methods. For the data callback, the byte is copied back out of the argument
 * object after handlers run, so handlers can change the value returned to the caller.
 */
namespace AxPlatInterfaceLib
{
    using AxHost = System.Windows.Forms.AxHost;
    
    
    /// <summary>
    ///Delegate declarations
    ///</summary>
    public delegate void _IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler(object sender, _IPlatInterActiveEvents_OnInterfaceXMLRespEvent e);
    
    
    /// <summary>
    ///Delegate declarations
    ///</summary>
    public delegate void _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler(object sender, _IPlatInterActiveEvents_OnInterfaceDataRespEvent e);

    /// <summary>
    ///Support class for the _IPlatInterActiveEvents_Event event in IPlatInterActive.
    ///</summary>
    public class _IPlatInterActiveEvents_OnInterfaceXMLRespEvent
    {
        
        public System.Int32 nCode;
        
        /// <summary>
        /// Stored exactly as received and never compared with the length of xmlData.
        /// </summary>
        public System.Int32 nDataLen;
        
        public string xmlData;
        
        public _IPlatInterActiveEvents_OnInterfaceXMLRespEvent(System.Int32 nCode, System.Int32 nDataLen, string xmlData)
        {
            this.nCode = nCode;
            this.nDataLen = nDataLen;
            this.xmlData = xmlData;
        }
    }
    
    /// <summary>
    ///Support class for the _IPlatInterActiveEvents_Event event in IPlatInterActive.
    ///</summary>
    public class _IPlatInterActiveEvents_OnInterfaceDataRespEvent
    {
        
        public System.Int32 nCode;
        
        public byte byteData;
        
        public _IPlatInterActiveEvents_OnInterfaceDataRespEvent(System.Int32 nCode, byte byteData)
        {
            this.nCode = nCode;
            this.byteData = byteData;
        }
    }
    
    /// <summary>
    /// With ClassInterfaceType.None, COM sees only the implemented event interface and no generated
    /// class interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxPlatInterActiveEventMulticaster : PlatInterfaceLib._IPlatInterActiveEvents
    {
        
        /// <summary>
        /// Set once in the constructor. Both callbacks dereference it, so it must not be null.
        /// </summary>
        private AxPlatInterActive parent;
        
        public AxPlatInterActiveEventMulticaster(AxPlatInterActive parent)
        {
            this.parent = parent;
        }
        
        public virtual void OnInterfaceXMLResp(int nCode, int nDataLen, string xmlData)
        {
            _IPlatInterActiveEvents_OnInterfaceXMLRespEvent e = new _IPlatInterActiveEvents_OnInterfaceXMLRespEvent(nCode, nDataLen, xmlData);
            // The control, not this sink, is passed as sender.
            parent.RaiseOnOnInterfaceXMLResp(parent, e);
        }
        
        public virtual void OnInterfaceDataResp(int nCode, ref byte byteData)
        {
            _IPlatInterActiveEvents_OnInterfaceDataRespEvent e = new _IPlatInterActiveEvents_OnInterfaceDataRespEvent(nCode, byteData);
            parent.RaiseOnOnInterfaceDataResp(parent, e);
            // Copying back after the raise sends a handler's change to e.byteData through the ref
            // parameter. Without it, that change would be lost.
            byteData = e.byteData;
        }
    }
}
