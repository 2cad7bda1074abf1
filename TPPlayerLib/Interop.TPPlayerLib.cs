/*
 * Wraps a COM media player control for managed callers: TPPlayerAtlClass is the control object,
 * ITPPlayerAtl lists its methods and properties, and TPPlayerAtl joins those with the events so
 * callers use one type for both. Each member of the class is extern, marked InternalCall with
 * runtime code, so the runtime forwards every call to the COM object and no managed body runs.
 * Events flow the other way. The control calls _ITPPlayerAtlEvents on an
 * _ITPPlayerAtlEvents_SinkHelper, which passes each call to the delegate it holds. Handlers are
 * attached through the events of _ITPPlayerAtlEvents_Event.
 */
namespace TPPlayerLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;

	/// <summary>
	/// The creatable control object. Using new on it runs CoCreateInstance with this Guid, so the
	/// control must be registered on the machine; otherwise construction throws a COMException.
	/// ClassInterface None means no class interface is generated, so COM sees only the listed
	/// interfaces. The ComSourceInterfaces string names the outgoing interface and ends in two null
	/// characters, which is how that attribute's list is terminated.
	/// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("0833FA59-A823-4FE1-AF0D-D1F0060D2FCC")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[ComSourceInterfaces("TPPlayerLib._ITPPlayerAtlEvents\0\0")]
	public class TPPlayerAtlClass : ITPPlayerAtl, TPPlayerAtl, _ITPPlayerAtlEvents_Event
	{
		/// <summary>
		/// Each member carries the same DispId as its ITPPlayerAtl counterpart, so keep the two
		/// lists in step when either changes. There is no PreserveSig, so a failing HRESULT from
		/// the control surfaces as a COMException, and the int returned is the control's own result
		/// value.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetFullScreen(int isFullScreen);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2)]
		public extern virtual int GetFullScreen();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(3)]
		public extern virtual int SetShowTitle([MarshalAs(UnmanagedType.BStr)] string TitleMsg, int x, int y, int NeedShow);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(4)]
		public extern virtual int SetStatus(int ShowY, int StatusValue);

		/// <summary>
		/// data is sent as a BSTR, which carries its own length, while datalen is passed through
		/// exactly as given; the marshaler does not derive one from the other.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetupDecode([MarshalAs(UnmanagedType.BStr)] string data, int datalen, int type);

		/// <summary>
		/// data and pExdata are each passed as a ref to a single byte, so the control receives a
		/// pointer to that byte. Callers pass the first element of a buffer, for example ref buf[0]
		/// with datalen = buf.Length. The pointer is only guaranteed valid while the call runs.
		/// With an empty array, ref buf[0] throws IndexOutOfRangeException before the control is
		/// ever reached.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int InputVideoStream(ref byte data, int datalen, ref byte pExdata, int pExDataLen);

		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int InputAudioStream(ref byte data, int datalen, ref byte pExdata, int pExDataLen);

		/// <summary>
		/// This uses the same pointer-plus-length form as the two calls above, with one buffer and
		/// no extra data.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int InputStream(ref byte data, int len);

		/// <summary>
		/// The address arguments are uint, the type IpStr2Value returns, so its results can be
		/// passed in directly; the ports are int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(10)]
		public extern virtual int SetVideoParameter(uint McastIp, int videoprt, uint ServerIP, int ServerPort, uint nSvrInstHole);

		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual uint IpStr2Value([MarshalAs(UnmanagedType.BStr)] string ip);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(12)]
		public extern virtual int SetAudioOn(int b_isOn);

		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetMotionDetectConfigOn(int value);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(14)]
		public extern virtual int SetMotionDetectConfig(int xBlocks, int yBlocks, [MarshalAs(UnmanagedType.BStr)] string configString);

		/// <summary>
		/// The text comes back through the ref argument rather than a return value. The current
		/// string goes in as a BSTR, and after the call the variable holds whatever string the
		/// control wrote back. Because the method returns void there is no status code, and a
		/// failure shows only as an exception.
		/// </summary>
		[DispId(15)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual void GetMotionDetectConfigString([MarshalAs(UnmanagedType.BStr)] ref string conf);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(16)]
		public extern virtual int SnapShot([MarshalAs(UnmanagedType.BStr)] string file);

		/// <summary>
		/// Play is listed between DispIds 16 and 17. For late binding a member is identified by its
		/// DispId, not by its position in this class, so its place here does not change its number.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int Play();

		[DispId(17)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int Stop();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(18)]
		public extern virtual int SetFocus(int isFocus);

		/// <summary>
		/// get and set share DispId 19, as a COM property's get and put do; they differ only in the
		/// invoke kind.
		/// </summary>
		[DispId(19)]
		public extern virtual int AudioIsOn
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(19)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(19)]
			set;
		}

		/// <summary>
		/// Only a getter is declared, so managed code cannot assign this property.
		/// </summary>
		[DispId(20)]
		public extern virtual int VideoIsOn
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(20)]
			get;
		}

		[DispId(21)]
		public extern virtual int isOnFocus
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(21)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(21)]
			set;
		}

		[DispId(22)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetVolume(int value);

		[DispId(23)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetBuffer(int bufferCount);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(24)]
		public extern virtual int PlayFile([MarshalAs(UnmanagedType.BStr)] string FileName);

		[DispId(25)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int GetBindPort();

		[DispId(26)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int StopWithOutWait();

		/// <summary>
		/// vssIp is int, not the uint that IpStr2Value returns, so passing that value needs an
		/// explicit cast. In an unchecked context, an address with the top bit set keeps its 32
		/// bits but becomes negative; for example, 0xC0000000 becomes -1073741824.
		/// </summary>
		[DispId(27)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int PlayVSSFile(int vssIp, int vssPort, [MarshalAs(UnmanagedType.BStr)] string userId, [MarshalAs(UnmanagedType.BStr)] string DevId, [MarshalAs(UnmanagedType.BStr)] string item, int type);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(28)]
		public extern virtual int GetPlayStatus();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(29)]
		public extern virtual int WriteWebLog([MarshalAs(UnmanagedType.BStr)] string Log);

		[DispId(30)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetDrawBorder(int AllowDrawBorder);

		[DispId(31)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetCaptureDir(int langType, [MarshalAs(UnmanagedType.BStr)] string path);

		/// <summary>
		/// Takes the same langType argument as SetCaptureDir. The BSTR result is converted to a
		/// managed string, and the marshaler frees the native copy.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(32)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetCaptureDir(int langType);

		[DispId(33)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int StartRecord([MarshalAs(UnmanagedType.BStr)] string filePath);

		[DispId(34)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int StopRecord();

		/// <summary>
		/// Read-only and typed int, like the other on/off values in this class, so callers compare
		/// it with numbers rather than true/false.
		/// </summary>
		[DispId(35)]
		public extern virtual int IsRecording
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(35)]
			get;
		}

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(36)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetUserData([MarshalAs(UnmanagedType.BStr)] string file);

		/// <summary>
		/// Both file and data are sent as BSTRs. GetUserData takes the same kind of file argument
		/// and returns text.
		/// </summary>
		[DispId(37)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SaveUserData([MarshalAs(UnmanagedType.BStr)] string file, [MarshalAs(UnmanagedType.BStr)] string data);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(38)]
		public extern virtual int GetWindowSize();

		/// <summary>
		/// The window handle comes back as a 32-bit int, so it must be wrapped, for example as new
		/// IntPtr(value), before use with APIs that expect a handle type.
		/// </summary>
		[DispId(39)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int GetHWnd();

		[DispId(40)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetHostByName([MarshalAs(UnmanagedType.BStr)] string hostName);

		[DispId(41)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual int SetConnectType(int type);

		[DispId(42)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetMacAddr();

		/// <summary>
		/// The control's two events. Adding or removing a handler goes, through the runtime, to
		/// _ITPPlayerAtlEvents_EventProvider, which advises one sink per handler.
		/// </summary>
		[method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual event _ITPPlayerAtlEvents_OnMouseEventEventHandler OnMouseEvent;

		[method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public extern virtual event _ITPPlayerAtlEvents_OnEventEventHandler OnEvent;
	}

	/// <summary>
	/// The object the control calls when it raises events. ClassInterface None hides any class
	/// interface, so COM reaches it only through _ITPPlayerAtlEvents, and the internal constructor
	/// limits creation to this assembly. It holds one delegate per event plus a connection cookie.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class _ITPPlayerAtlEvents_SinkHelper : _ITPPlayerAtlEvents
	{
		internal _ITPPlayerAtlEvents_SinkHelper()
		{
			// Starts with no cookie and no handlers. Until a delegate field is assigned, calls for
			// that event do nothing.
			m_dwCookie = 0;
			m_OnMouseEventDelegate = null;
			m_OnEventDelegate = null;
		}

		public _ITPPlayerAtlEvents_OnMouseEventEventHandler m_OnMouseEventDelegate;

		public _ITPPlayerAtlEvents_OnEventEventHandler m_OnEventDelegate;

		/// <summary>
		/// The connection cookie, 0 until it is set. By COM connection-point convention it
		/// identifies this particular sink's connection when disconnecting, so it must not be
		/// altered while the sink is connected.
		/// </summary>
		public int m_dwCookie;

		public void OnMouseEvent(uint uMsg, uint wParam, int lParam)
		{
			// The null test matters because a sink may carry a handler for only one event. The
			// other delegate stays null, and its event is dropped here instead of raising
			// NullReferenceException inside a COM callback.
			if (m_OnMouseEventDelegate != null)
			{
				m_OnMouseEventDelegate(uMsg, wParam, lParam);
				return;
			}
		}

		public void OnEvent(int eventCode, string eventDescript)
		{
			if (m_OnEventDelegate != null)
			{
				// The handler runs on whatever thread COM delivers the call on. An exception it
				// throws becomes a failure HRESULT returned to the control; it is not rethrown to
				// the code that subscribed.
				m_OnEventDelegate(eventCode, eventDescript);
				return;
			}
		}
	}

	/// <summary>
	/// The handler type for mouse events; ComVisible false keeps it out of the COM view. The
	/// ComAliasName values only record the type library's names for wParam and lParam, and the
	/// values arrive as uint and int.
	/// </summary>
	[ComVisible(false)]
	public delegate void _ITPPlayerAtlEvents_OnMouseEventEventHandler(
		uint uMsg,
		[ComAliasName("TPPlayerLib.UINT_PTR")] uint wParam,
		[ComAliasName("TPPlayerLib.LONG_PTR")] int lParam
		);

	/// <summary>
	/// The handler type for general events: a numeric code and its description, with the text
	/// arriving as a BSTR.
	/// </summary>
	[ComVisible(false)]
	public delegate void _ITPPlayerAtlEvents_OnEventEventHandler(
		int eventCode, [MarshalAs(UnmanagedType.BStr)] string eventDescript);

	/// <summary>
	/// The event interface the control calls. With InterfaceIsIDispatch, calls come through
	/// IDispatch.Invoke and are matched by DispId, so DispIds 1 and 2 must stay as they are, while
	/// member order does not matter.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("BE00A22F-6DAC-4273-AE86-9AABC7006F88")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface _ITPPlayerAtlEvents
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void OnMouseEvent(
		uint uMsg,
		[ComAliasName("TPPlayerLib.UINT_PTR")] uint wParam,
		[ComAliasName("TPPlayerLib.LONG_PTR")] int lParam);

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void OnEvent(int eventCode, [MarshalAs(UnmanagedType.BStr)] string eventDescript);
	}

	/// <summary>
	/// The method and property interface. A ComImport interface with no InterfaceType attribute is
	/// treated as dual, so vtable calls use declaration order as slot order. Members must therefore
	/// not be reordered, inserted or removed.
	/// </summary>
	[ComImport]
	[Guid("6B18DB50-D78A-4500-9EFB-4BDBAAF06D88")]
	[TypeLibType((short)4288)]
	public interface ITPPlayerAtl
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1)]
		int SetFullScreen(int isFullScreen);

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetFullScreen();

		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetShowTitle([MarshalAs(UnmanagedType.BStr)] string TitleMsg, int x, int y, int NeedShow);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(4)]
		int SetStatus(int ShowY, int StatusValue);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(5)]
		int SetupDecode([MarshalAs(UnmanagedType.BStr)] string data, int datalen, int type);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int InputVideoStream(ref byte data, int datalen, ref byte pExdata, int pExDataLen);

		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int InputAudioStream(ref byte data, int datalen, ref byte pExdata, int pExDataLen);

		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int InputStream(ref byte data, int len);

		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetVideoParameter(uint McastIp, int videoprt, uint ServerIP, int ServerPort, uint nSvrInstHole);

		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		uint IpStr2Value([MarshalAs(UnmanagedType.BStr)] string ip);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(12)]
		int SetAudioOn(int b_isOn);

		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetMotionDetectConfigOn(int value);

		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetMotionDetectConfig(int xBlocks, int yBlocks, [MarshalAs(UnmanagedType.BStr)] string configString);

		[DispId(15)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void GetMotionDetectConfigString(
		[MarshalAs(UnmanagedType.BStr)] ref string conf);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(16)]
		int SnapShot([MarshalAs(UnmanagedType.BStr)] string file);

		/// <summary>
		/// Play's vtable slot follows its declaration, directly after SnapShot. Moving it to match
		/// DispId 9 would shift every later vtable call by one slot.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int Play();

		[DispId(17)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int Stop();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(18)]
		int SetFocus(int isFocus);

		/// <summary>
		/// A property uses one vtable slot per accessor, in the order the accessors are declared.
		/// AudioIsOn and isOnFocus therefore take two slots each, while VideoIsOn and IsRecording
		/// take one.
		/// </summary>
		[DispId(19)]
		int AudioIsOn
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(19)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(19)]
			set;
		}

		[DispId(20)]
		int VideoIsOn
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(20)]
			get;
		}

		[DispId(21)]
		int isOnFocus
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(21)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(21)]
			set;
		}

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(22)]
		int SetVolume(int value);

		[DispId(23)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetBuffer(int bufferCount);

		[DispId(24)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int PlayFile([MarshalAs(UnmanagedType.BStr)] string FileName);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(25)]
		int GetBindPort();

		[DispId(26)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int StopWithOutWait();

		[DispId(27)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int PlayVSSFile(int vssIp, int vssPort, [MarshalAs(UnmanagedType.BStr)] string userId, [MarshalAs(UnmanagedType.BStr)] string DevId, [MarshalAs(UnmanagedType.BStr)] string item, int type);

		[DispId(28)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetPlayStatus();

		[DispId(29)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int WriteWebLog([MarshalAs(UnmanagedType.BStr)] string Log);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(30)]
		int SetDrawBorder(int AllowDrawBorder);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(31)]
		int SetCaptureDir(int langType, [MarshalAs(UnmanagedType.BStr)] string path);

		[DispId(32)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		string GetCaptureDir(int langType);

		[DispId(33)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int StartRecord([MarshalAs(UnmanagedType.BStr)] string filePath);

		[DispId(34)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int StopRecord();

		[DispId(35)]
		int IsRecording
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(35)]
			get;
		}

		[DispId(36)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetUserData([MarshalAs(UnmanagedType.BStr)] string file);

		[DispId(37)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SaveUserData([MarshalAs(UnmanagedType.BStr)] string file, [MarshalAs(UnmanagedType.BStr)] string data);

		[DispId(38)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetWindowSize();

		[DispId(39)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetHWnd();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(40)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetHostByName([MarshalAs(UnmanagedType.BStr)] string hostName);

		[DispId(41)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetConnectType(int type);

		[DispId(42)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetMacAddr();
	}

	/// <summary>
	/// The coclass interface: it carries ITPPlayerAtl's Guid, and CoClass makes New on it create
	/// TPPlayerAtlClass, so callers get the methods and the events through one type.
	/// </summary>
	[ComImport]
	[Guid("6B18DB50-D78A-4500-9EFB-4BDBAAF06D88")]
	[CoClass(typeof(TPPlayerAtlClass))]
	public interface TPPlayerAtl : ITPPlayerAtl, _ITPPlayerAtlEvents_Event
	{
	}

	/// <summary>
	/// Managed events of _ITPPlayerAtlEvents. ComEventInterface sends every add and remove on the
	/// COM object to the event provider, which connects a sink for each handler.
	/// </summary>
	[ComEventInterface(typeof(_ITPPlayerAtlEvents), typeof(_ITPPlayerAtlEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public interface _ITPPlayerAtlEvents_Event
	{
		/// <summary>
		/// Typed by _ITPPlayerAtlEvents_OnMouseEventEventHandler, so a handler receives the message
		/// and its two parameters exactly as the sink helper passes them on.
		/// </summary>
		event _ITPPlayerAtlEvents_OnMouseEventEventHandler OnMouseEvent;

		/// <summary>
		/// Follows the same path as OnMouseEvent, but carries the event code and description
		/// instead.
		/// </summary>
		event _ITPPlayerAtlEvents_OnEventEventHandler OnEvent;
	}
}
