/*
 * Hosts a COM ActiveX player control in Windows Forms and exposes its interface as ordinary .NET
 * members. AxTPPlayerAtl creates the control from its class id. AxHost then calls
 * AttachInterfaces, which stores the control's ITPPlayerAtl interface in ocx, and CreateSink,
 * which connects an event sink to the control. Every property and method first checks ocx and
 * throws InvalidActiveXStateException while it is null; otherwise it forwards its arguments and
 * returns the control's value unchanged. Control events come back through RaiseOnOnMouseEvent and
 * RaiseOnOnEvent, which pass the two event argument classes to handlers of the matching delegate
 * types.
 */
namespace AxTPPlayerLib {
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    /// <summary>
    /// The class id here is the same string the constructor passes to AxHost. DefaultEvent makes
    /// OnMouseEvent the event a designer wires up by default, and DesignTimeVisible lets the
    /// control appear on design surfaces.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{0833fa59-a823-4fe1-af0d-d1f0060d2fcc}")]
    [DesignTimeVisibleAttribute(true)]
    [DefaultEventAttribute("OnMouseEvent")]
    public class AxTPPlayerAtl : System.Windows.Forms.AxHost {
        /// <summary>
        /// Typed view of the live control. It stays null until AttachInterfaces succeeds, and every
        /// member below treats null as a control that does not exist yet by throwing
        /// InvalidActiveXStateException.
        /// </summary>
        private TPPlayerLib.ITPPlayerAtl ocx;
        /// <summary>
        /// Held in a field so the sink object handed to the connection point stays reachable for as
        /// long as the connection lasts.
        /// </summary>
        private AxTPPlayerAtlEventMulticaster eventMulticaster;
        /// <summary>
        /// Handle for the connection made in CreateSink, which DetachSink disconnects through. It
        /// stays null if CreateSink failed before assigning it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// AxHost creates the COM object from this class id string. The body is empty because ocx
        /// and the event connection are set up later, in AttachInterfaces and CreateSink.
        /// </summary>
        public AxTPPlayerAtl() : 
                base("0833fa59-a823-4fe1-af0d-d1f0060d2fcc") {
        }

        /// <summary>
        /// Hidden keeps the designer from writing this value into form code, since it only has
        /// meaning on a live control. The getter and setter check ocx separately, so a set before
        /// the control exists throws with the PropertySet kind. SetAudioOn reaches the control
        /// through a separate member.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(19)]
        public virtual int AudioIsOn {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AudioIsOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AudioIsOn;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AudioIsOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AudioIsOn = value;
            }
        }

        /// <summary>
        /// There is no setter, so callers can only read this value, and each read asks the control
        /// again because the wrapper keeps no copy.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(20)]
        public virtual int VideoIsOn {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VideoIsOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VideoIsOn;
            }
        }

        /// <summary>
        /// Also reachable through SetFocus, which passes its own int to the control. The wrapper
        /// stores nothing itself, so a read always returns the control's current value.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(21)]
        public virtual int isOnFocus {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("isOnFocus", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.isOnFocus;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("isOnFocus", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.isOnFocus = value;
            }
        }

        /// <summary>
        /// Read-only here. StartRecord and StopRecord are the recording members this wrapper
        /// offers, but neither touches this property on the managed side.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(35)]
        public virtual int IsRecording {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsRecording", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsRecording;
            }
        }

        /// <summary>
        /// Raised only through RaiseOnOnMouseEvent. When this event has no subscribers, that method
        /// does nothing.
        /// </summary>
        public event _ITPPlayerAtlEvents_OnMouseEventEventHandler OnMouseEvent;

        /// <summary>
        /// Raised only through RaiseOnOnEvent, with the same null check for an empty subscriber
        /// list.
        /// </summary>
        public event _ITPPlayerAtlEvents_OnEventEventHandler OnEvent;

        /// <summary>
        /// Like every method below, the int result is whatever the control returns. This wrapper
        /// neither checks nor translates it, so callers must interpret success codes themselves.
        /// </summary>
        public virtual int SetFullScreen(int isFullScreen) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFullScreen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetFullScreen(isFullScreen);
            return result;
        }

        public virtual int GetFullScreen() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFullScreen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.GetFullScreen();
            return result;
        }

        /// <summary>
        /// All four arguments go to the control as they are. needShow is a plain int, not a bool,
        /// so any value the control accepts passes through.
        /// </summary>
        public virtual int SetShowTitle(string titleMsg, int x, int y, int needShow) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShowTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetShowTitle(titleMsg, x, y, needShow);
            return result;
        }

        public virtual int SetStatus(int showY, int statusValue) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetStatus(showY, statusValue);
            return result;
        }

        /// <summary>
        /// The data arrives as a string with its length given separately in datalen. The wrapper
        /// does not compare datalen with data.Length, so the two can differ.
        /// </summary>
        public virtual int SetupDecode(string data, int datalen, int type) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetupDecode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetupDecode(data, datalen, type);
            return result;
        }

        /// <summary>
        /// The ref byte parameters give the control the address of a single managed byte. With
        /// datalen and pExDataLen as the only size information, a caller hands over a buffer by
        /// passing a reference to its first element.
        /// </summary>
        public virtual int InputVideoStream(ref byte data, int datalen, ref byte pExdata, int pExDataLen) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InputVideoStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.InputVideoStream(ref data, datalen, ref pExdata, pExDataLen);
            return result;
        }

        public virtual int InputAudioStream(ref byte data, int datalen, ref byte pExdata, int pExDataLen) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InputAudioStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.InputAudioStream(ref data, datalen, ref pExdata, pExDataLen);
            return result;
        }

        /// <summary>
        /// Takes one buffer and one length, unlike InputVideoStream and InputAudioStream, which
        /// each take a main buffer and an extra buffer. The same ref byte convention applies.
        /// </summary>
        public virtual int InputStream(ref byte data, int len) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InputStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.InputStream(ref data, len);
            return result;
        }

        /// <summary>
        /// mcastIp and serverIP are uint, the same type IpStr2Value returns, so its results can be
        /// passed here without conversion.
        /// </summary>
        public virtual int SetVideoParameter(uint mcastIp, int videoprt, uint serverIP, int serverPort, uint nSvrInstHole) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetVideoParameter", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetVideoParameter(mcastIp, videoprt, serverIP, serverPort, nSvrInstHole);
            return result;
        }

        /// <summary>
        /// The string is handed to the control unparsed. The wrapper adds no validation, and
        /// whatever uint comes back is returned as is.
        /// </summary>
        public virtual uint IpStr2Value(string ip) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IpStr2Value", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            uint result = this.ocx.IpStr2Value(ip);
            return result;
        }

        public virtual int SetAudioOn(int b_isOn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetAudioOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetAudioOn(b_isOn);
            return result;
        }

        public virtual int SetMotionDetectConfigOn(int value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMotionDetectConfigOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetMotionDetectConfigOn(value);
            return result;
        }

        public virtual int SetMotionDetectConfig(int xBlocks, int yBlocks, string configString) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMotionDetectConfig", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetMotionDetectConfig(xBlocks, yBlocks, configString);
            return result;
        }

        /// <summary>
        /// This is the only member that returns its value through a ref string instead of a return
        /// value, so the caller reads the result from conf after the call.
        /// </summary>
        public virtual void GetMotionDetectConfigString(ref string conf) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMotionDetectConfigString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetMotionDetectConfigString(ref conf);
        }

        public virtual int SnapShot(string file) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SnapShot", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SnapShot(file);
            return result;
        }

        /// <summary>
        /// Play and Stop take no arguments. Which source they act on is held inside the control,
        /// not in this wrapper.
        /// </summary>
        public virtual int Play() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Play", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.Play();
            return result;
        }

        public virtual int Stop() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Stop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.Stop();
            return result;
        }

        public virtual int SetFocus(int isFocus) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFocus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetFocus(isFocus);
            return result;
        }

        public virtual int SetVolume(int value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetVolume(value);
            return result;
        }

        /// <summary>
        /// bufferCount is forwarded unchecked, so zero and negative values reach the control too.
        /// </summary>
        public virtual int SetBuffer(int bufferCount) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetBuffer(bufferCount);
            return result;
        }

        public virtual int PlayFile(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.PlayFile(fileName);
            return result;
        }

        public virtual int GetBindPort() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetBindPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.GetBindPort();
            return result;
        }

        public virtual int StopWithOutWait() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopWithOutWait", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.StopWithOutWait();
            return result;
        }

        /// <summary>
        /// vssIp is int, unlike the uint addresses of SetVideoParameter. Passing an IpStr2Value
        /// result needs an unchecked cast, which turns values above int.MaxValue negative:
        /// 3000000000 becomes -1294967296.
        /// </summary>
        public virtual int PlayVSSFile(int vssIp, int vssPort, string userId, string devId, string item, int type) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayVSSFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.PlayVSSFile(vssIp, vssPort, userId, devId, item, type);
            return result;
        }

        public virtual int GetPlayStatus() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPlayStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.GetPlayStatus();
            return result;
        }

        public virtual int WriteWebLog(string log) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteWebLog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.WriteWebLog(log);
            return result;
        }

        public virtual int SetDrawBorder(int allowDrawBorder) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDrawBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetDrawBorder(allowDrawBorder);
            return result;
        }

        /// <summary>
        /// langType is passed alongside the path, and GetCaptureDir takes the same int, so reads
        /// and writes are keyed the same way.
        /// </summary>
        public virtual int SetCaptureDir(int langType, string path) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCaptureDir", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetCaptureDir(langType, path);
            return result;
        }

        public virtual string GetCaptureDir(int langType) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCaptureDir", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string result = this.ocx.GetCaptureDir(langType);
            return result;
        }

        public virtual int StartRecord(string filePath) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StartRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.StartRecord(filePath);
            return result;
        }

        public virtual int StopRecord() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.StopRecord();
            return result;
        }

        /// <summary>
        /// Paired with SaveUserData below. Both name the file as a string and leave its handling to
        /// the control.
        /// </summary>
        public virtual string GetUserData(string file) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUserData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string result = this.ocx.GetUserData(file);
            return result;
        }

        public virtual int SaveUserData(string file, string data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveUserData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SaveUserData(file, data);
            return result;
        }

        public virtual int GetWindowSize() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetWindowSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.GetWindowSize();
            return result;
        }

        /// <summary>
        /// The window handle comes back as an int. Wrapping it with new IntPtr(value) makes it
        /// usable with Windows Forms and Win32 APIs that expect IntPtr.
        /// </summary>
        public virtual int GetHWnd() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetHWnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.GetHWnd();
            return result;
        }

        /// <summary>
        /// The name is resolved by the control, not by System.Net, and the result comes back as a
        /// string.
        /// </summary>
        public virtual string GetHostByName(string hostName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetHostByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string result = this.ocx.GetHostByName(hostName);
            return result;
        }

        public virtual int SetConnectType(int type) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetConnectType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int result = this.ocx.SetConnectType(type);
            return result;
        }

        public virtual string GetMacAddr() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMacAddr", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string result = this.ocx.GetMacAddr();
            return result;
        }

        /// <summary>
        /// Uses ocx, so it depends on AttachInterfaces having run first. Any exception while
        /// building the multicaster or the connection is caught and discarded, which leaves cookie
        /// null and no connection for events to arrive on.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxTPPlayerAtlEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(TPPlayerLib._ITPPlayerAtlEvents));
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// Disconnects the connection made in CreateSink. If cookie is null because CreateSink
        /// failed, the resulting NullReferenceException is caught and discarded as well.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// The cast throws if the object from GetOcx lacks the ITPPlayerAtl interface. That
        /// exception is caught, so ocx stays null and every member then throws
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((TPPlayerLib.ITPPlayerAtl)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// Checks for subscribers before invoking, so a mouse event with no handlers attached is
        /// dropped without error. sender is passed through as given rather than replaced with this
        /// control.
        /// </summary>
        internal void RaiseOnOnMouseEvent(object sender, _ITPPlayerAtlEvents_OnMouseEventEvent e) {
            if ((this.OnMouseEvent != null)) {
                this.OnMouseEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern as RaiseOnOnMouseEvent: no subscribers means nothing happens, and sender
        /// and e reach handlers untouched.
        /// </summary>
        internal void RaiseOnOnEvent(object sender, _ITPPlayerAtlEvents_OnEventEvent e) {
            if ((this.OnEvent != null)) {
                this.OnEvent(sender, e);
            }
        }
    }

    /// <summary>
    /// Carries three values as public fields, copied in the constructor without checks or
    /// conversion. uMsg and wParam are unsigned, while lParam is signed.
    /// </summary>
    public class _ITPPlayerAtlEvents_OnMouseEventEvent {
        
        public uint uMsg;
        
        public uint wParam;

        public int lParam;

        public _ITPPlayerAtlEvents_OnMouseEventEvent(uint uMsg, uint wParam, int lParam) {
            this.uMsg = uMsg;
            this.wParam = wParam;
            this.lParam = lParam;
        }
    }
    
    /// <summary>
    /// Both values are stored as given. Nothing checks eventDescript, so a null passed in reaches
    /// handlers as null.
    /// </summary>
    public class _ITPPlayerAtlEvents_OnEventEvent {
        
        public int eventCode;
        
        public string eventDescript;

        public _ITPPlayerAtlEvents_OnEventEvent(int eventCode, string eventDescript) {
            this.eventCode = eventCode;
            this.eventDescript = eventDescript;
        }
    }

    /// <summary>
    /// Handler type for OnMouseEvent. Its argument is a plain class rather than an EventArgs
    /// subclass, so handlers typed for EventArgs cannot be attached to it directly.
    /// </summary>
    public delegate void _ITPPlayerAtlEvents_OnMouseEventEventHandler(object sender, _ITPPlayerAtlEvents_OnMouseEventEvent e);

    /// <summary>
    /// Handler type for OnEvent. Like the mouse handler, it takes a plain argument class rather
    /// than an EventArgs subclass.
    /// </summary>
    public delegate void _ITPPlayerAtlEvents_OnEventEventHandler(object sender, _ITPPlayerAtlEvents_OnEventEvent e);
}
