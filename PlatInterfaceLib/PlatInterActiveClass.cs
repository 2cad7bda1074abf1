/*
 * Exposes a registered COM control to managed code: new PlatInterActiveClass() has the runtime
 * create the COM object identified by the class's GUID. Each method and event here is extern with
 * InternalCall, so a call runs no managed code; it is marshalled to that object and the object's
 * result is handed back. Strings cross as BSTRs, while records and lists cross as the address of a
 * single byte, sometimes beside an int length, so the layout of those bytes belongs to the COM
 * object. Data comes back as a returned string, through an out or ref byte, or through the two
 * events at the end. Arguments are forwarded unchanged, and no member in this part checks them or
 * keeps state between calls.
 */
namespace PlatInterfaceLib
{
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("12F1D13E-5AF7-477E-9383-EFBEDD398F18")]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("PlatInterfaceLib._IPlatInterActiveEvents\0\0")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(( short )( global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | global::System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | global::System.Runtime.InteropServices.TypeLibTypeFlags.FControl))]
    public partial class PlatInterActiveClass : global::PlatInterfaceLib.IPlatInterActive, global::PlatInterfaceLib.PlatInterActive, global::PlatInterfaceLib._IPlatInterActiveEvents_Event
    {
        /// <summary>
        /// The DispId on each member is the number IDispatch callers use to reach it, so it has to
        /// match the one the COM object assigns. All five arguments pass through unchanged. A null
        /// string becomes a null BSTR and "" becomes a zero-length one, which the object may treat
        /// differently. nPlatPort is ushort, so a port held in an int must be cast: 8000 passes as
        /// is, while an unchecked cast of 70000 wraps to 4464. The returned BSTR arrives as a
        /// managed string, or as null if the object returns a null BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string LoginPlat([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPassword, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPlatIPAddr, ushort nPlatPort, int nLoginType);

        /// <summary>
        /// Takes no arguments, so whatever it acts on is held inside the COM object behind this
        /// instance rather than passed in; the int is the object's own result, returned unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        public extern virtual int LogoutPlat();

        /// <summary>
        /// Only strPassword crosses. Anything else the call needs comes from state inside the COM
        /// object, as with LogoutPlat.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        public extern virtual int ReAuthen([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPassword);

        /// <summary>
        /// Both passwords go as separate BSTRs in the order old, new. Swapped arguments still
        /// compile because both are string, so call sites must keep the order themselves.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        public extern virtual int ChangePassword([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOldPassword, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strNewPassword);

        /// <summary>
        /// Like LogoutPlat, it carries no arguments, and the int it returns is the object's value
        /// passed back unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        public extern virtual int ReleaseCtrl();

        /// <summary>
        /// Unlike LoginPlat, input and output cross as byte addresses rather than strings.
        /// Multi-byte input must start at the referenced byte, for example ref info[0] of a byte
        /// array. lpLoginResult is out, so C# lets the caller leave it unassigned before the call,
        /// but the object still receives an address and writes from there. No length travels with
        /// either argument.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        public extern virtual int LoginPlatEx(ref byte lpLoginInfo, out byte lpLoginResult);

        /// <summary>
        /// No string or byte parameter carries results back. Besides the int, this class returns
        /// data only through string returns, byte out or ref parameters and its two events, and
        /// this member uses neither of the first two.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        public extern virtual int QueryUserGroupList();

        /// <summary>
        /// Same shape as QueryUserGroupList: no arguments and no data parameter, only the int
        /// result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        public extern virtual int QueryUserList();

        /// <summary>
        /// nOperat is forwarded unchanged and interpreted only by the COM object; many Set members
        /// below take the same leading nOperat or OperatType. stGroupInfo crosses as the address of
        /// one byte, so a record has to be laid out in memory starting there.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        public extern virtual int SetUserGroup(int nOperat, ref byte stGroupInfo);

        /// <summary>
        /// Same shape as SetUserGroup: nOperat, then a byte address. No length travels with
        /// lpUserInfo, so how many bytes the object reads from it is fixed on the object's side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        public extern virtual int SetUser(int nOperat, ref byte lpUserInfo);

        /// <summary>
        /// strGroupId goes as a BSTR, and a null string arrives as a null BSTR rather than an empty
        /// one. Like QueryUserGroupList, the call itself yields only an int.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        public extern virtual int QueryUserGroup([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strGroupId);

        /// <summary>
        /// Same pattern as QueryUserGroup, keyed by strUserId instead of a group id.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        public extern virtual int QueryUser([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId);

        /// <summary>
        /// Unlike ChangePassword, no old password is passed, only the target id and the new value,
        /// in that order. Both are strings, so reversed arguments still compile.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        public extern virtual int SetUserPassword([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPassword);

        /// <summary>
        /// The scheme is addressed by three keys, user id, nScheme and nRectNo, and comes back as
        /// one string. SetPollScheme takes the same three keys after its OperatType, so a read then
        /// write passes identical key values to both.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetPollScheme([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId, int nScheme, int nRectNo);

        /// <summary>
        /// OperatType comes first, then the same user, scheme and rect keys as GetPollScheme, then
        /// the text. The two ints are positional, so swapping nScheme and nRectNo compiles and
        /// addresses a different entry.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
        public extern virtual int SetPollScheme(int OperatType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId, int nScheme, int nRectNo, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPollScheme);

        /// <summary>
        /// Keyed by user id and nPlayer, which match the keys SetPlaySchemeInfo takes after its
        /// OperatType. The text comes back as a managed string, or null for a null BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetPlaySchemeInfo([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId, int nPlayer);

        /// <summary>
        /// OperatType, then the GetPlaySchemeInfo keys, then strInfo as one BSTR passed without any
        /// checking on this side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
        public extern virtual int SetPlaySchemeInfo(int OperatType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId, int nPlayer, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strInfo);

        /// <summary>
        /// The int returned is the only data this member yields. SetLastScheme is keyed by the same
        /// strUserId.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
        public extern virtual int GetLastScheme([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId);

        /// <summary>
        /// OperatType, user id and nScheme are all forwarded unchanged; unlike SetPollScheme, no
        /// text accompanies them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        public extern virtual int SetLastScheme(int OperatType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId, int nScheme);

        /// <summary>
        /// Differs from GetPlaySchemeInfo only by having no nPlayer argument; the whole answer
        /// arrives as one string.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetPlaySchemeInfos([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strUserId);

        /// <summary>
        /// strCameraId in, one BSTR out. The same strCameraId parameter appears on
        /// GetCameraVSSInfo, the monitor, PTZ, talk and record members, always marshalled as BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetCameraBasicInfo([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// Same signature as GetCameraBasicInfo; only the DispId differs, so the two are told apart
        /// by that number alone.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetCameraVSSInfo([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// Takes no filter, so its answer depends only on state the COM object holds. GetDeviceList
        /// below delivers through caller bytes and a length instead of a string.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetDeviceListXML();

        /// <summary>
        /// pstDeviceList is the first byte of caller storage, and nDataLen is the only size that
        /// accompanies it. With byte[] buf = new byte[4096], out buf[0] passes the address of
        /// buf[0], and 4096 would be the matching nDataLen. The marshaller pins a blittable
        /// by-reference argument only for the duration of the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        public extern virtual int GetDeviceList(out byte pstDeviceList, int nDataLen);

        /// <summary>
        /// strMasterId and nCamera pass through unchanged as the two keys. The match comes back as
        /// a managed string, or null for a null BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetCameraByMaster([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strMasterId, int nCamera);

        /// <summary>
        /// The two byte references are two distinct regions, and no length accompanies either.
        /// Because both are ref rather than out, C# requires each to be definitely assigned before
        /// the call even if the object only writes to them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        public extern virtual int GetMasterDevice([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDeviceId, ref byte bpBaseInfo, ref byte bpMasterInfo);

        /// <summary>
        /// Same argument list as GetMasterDevice with nOperat in front; both regions are passed by
        /// address only.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        public extern virtual int SetMasterDevice(int nOperat, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDeviceId, ref byte bpBaseInfo, ref byte bpMasterInfo);

        /// <summary>
        /// Three separate regions follow the id, and each is ref, so all three must be assigned
        /// before the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(43)]
        public extern virtual int GetSlaveDevice([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDeviceId, ref byte bpBaseInfo, ref byte bpCameraInfo, ref byte bpDevRelation);

        /// <summary>
        /// Mirrors GetSlaveDevice's argument list with nOperat in front, and passes the same three
        /// regions by address.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(44)]
        public extern virtual int SetSlaveDevice(int nOperat, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDeviceId, ref byte bpBaseInfo, ref byte bpCameraInfo, ref byte bpDevRelation);

        /// <summary>
        /// One leading nOperat and one record address, the shape shared with SetDeviceGroup and
        /// SetDomainInfo.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(45)]
        public extern virtual int SetDevRelatedUser(int nOperat, ref byte pInfo);

        /// <summary>
        /// strFilter is passed verbatim as a BSTR, and its syntax is read only by the COM object.
        /// Results fill storage starting at pDataInfos, with nDataLen the only size sent.
        /// QueryLogData, GetDownloadList, GetStoragePolicy, GetRecordScheme, GetAlmActionRelation,
        /// GetSysAlmFwList and GetVSSInfoAll follow the same pattern.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(46)]
        public extern virtual int GetDevRelatedUser([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter, out byte pDataInfos, int nDataLen);

        /// <summary>
        /// Unlike the other list getters, pDataInfos is ref, not out, so C# requires it to be
        /// assigned before the call; the address passed is the same either way.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(47)]
        public extern virtual int GetDeviceGroupList(ref byte pDataInfos, int nDataLen);

        /// <summary>
        /// nOperat, then one record address with no length.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(48)]
        public extern virtual int SetDeviceGroup(int nOperat, ref byte bpInfo);

        /// <summary>
        /// Deletion here takes a domain id, a type code and a string rather than the byte record
        /// that SetDevRelatedUser uses; nType is forwarded unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(49)]
        public extern virtual int DelDevRelatedUser([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, int nType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strInfo);

        /// <summary>
        /// Returns only an int and takes nothing, the same shape as QueryUserGroupList.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(51)]
        public extern virtual int QueryDomainList();

        /// <summary>
        /// Same shape as QueryDomainList: no arguments, int result only.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(52)]
        public extern virtual int QueryDomainRelationList();

        /// <summary>
        /// nOperat plus one record address, as with SetDevRelatedUser.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(53)]
        public extern virtual int SetDomainInfo(int nOperat, ref byte pInfo);

        /// <summary>
        /// Unlike QueryDomainList, this member writes into caller storage at pInfo, and no length
        /// is sent with it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(54)]
        public extern virtual int QueryDomainInfo([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, out byte pInfo);

        /// <summary>
        /// The domain id sits between nOperat and the record, so the three arguments differ in type
        /// and cannot be confused at compile time.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(55)]
        public extern virtual int SetDevLocation(int nOperat, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, ref byte pInfo);

        /// <summary>
        /// Needs both a domain id and a device id, whereas SetDevLocation takes only the domain id
        /// beside its record. Output lands at pInfo with no length.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(56)]
        public extern virtual int GetDevLocation([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDevId, out byte pInfo);

        /// <summary>
        /// strFilter goes verbatim as a BSTR; the call itself returns only an int.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(61)]
        public extern virtual int QueryDeviceFile([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter);

        /// <summary>
        /// The URL and local path cross as BSTR, which is UTF-16, so non-ASCII paths reach the
        /// object unchanged. CancelDownloadDeviceFile takes the same first three arguments, so a
        /// caller that may cancel needs to keep them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(62)]
        public extern virtual int DownloadDeviceFile(int nType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileURL, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strLocalPath);

        /// <summary>
        /// Same nType and camera id as the download, with one local path instead of a URL and path.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(63)]
        public extern virtual int UploadDeviceFile(int nType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilePath);

        /// <summary>
        /// Repeats DownloadDeviceFile's nType, camera id and URL, without the local path.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(64)]
        public extern virtual int CancelDownloadDeviceFile(int nType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileURL);

        /// <summary>
        /// Repeats all three of UploadDeviceFile's arguments, strFilePath included.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(65)]
        public extern virtual int CancelUploadDeviceFile(int nType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilePath);

        /// <summary>
        /// nRecvPort is an int here, though LoginPlat takes its port as ushort, so no narrowing
        /// happens on this side and a value outside 0–65535 reaches the object unchanged. The
        /// result is a string. StopDeviceMonitor takes the camera id and nResolution again.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(81)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string InviteDeviceMonitor([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, int nResolution, int nRecvPort, int nPollNum);

        /// <summary>
        /// Needs the same camera id and nResolution that were given to InviteDeviceMonitor.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(82)]
        public extern virtual int StopDeviceMonitor([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, int nResolution);

        /// <summary>
        /// One domain id in, one string out; a null sDomainId goes as a null BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(83)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetDeviceState([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sDomainId);

        /// <summary>
        /// Camera id only; the int result is returned unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(91)]
        public extern virtual int InvitePTZControl([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// nType and strCmdInfo pass through unchanged, with no interpretation on this side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(92)]
        public extern virtual int SendPTZCmd([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, int nType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCmdInfo);

        /// <summary>
        /// strXMLInfo is sent as one BSTR without parsing on this side, so malformed text reaches
        /// the object as it is.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(93)]
        public extern virtual int SendConfigReq([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strXMLInfo);

        /// <summary>
        /// Camera id only. StopTalk takes the same id.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(101)]
        public extern virtual int RequestTalk([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// listDeviceId is one BSTR, not a collection, so any list structure lives in the text
        /// itself. StopBroadcast takes only nVSSId.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(102)]
        public extern virtual int RequestBroadcast(int nVSSId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string listDeviceId);

        /// <summary>
        /// Camera id only, as in RequestTalk.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(103)]
        public extern virtual int StopTalk([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// Keyed only by nVSSId, the same int given to RequestBroadcast.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(104)]
        public extern virtual int StopBroadcast(int nVSSId);

        /// <summary>
        /// Takes the same four arguments as QueryLogData, in the same order. This one returns text,
        /// while QueryLogData fills a byte buffer; nPage is forwarded as is.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(121)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string QueryLogXML(int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, int nPage, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter);

        /// <summary>
        /// QueryLogXML's four arguments, followed by the usual output address and nDataLen.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(122)]
        public extern virtual int QueryLogData(int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, int nPage, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter, out byte pDataInfos, int nDataLen);

        /// <summary>
        /// Same category, domain and filter as the queries, without nPage.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(123)]
        public extern virtual int DeleteLog(int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter);

        /// <summary>
        /// Three strings and an int code, all passed through unchanged as BSTRs and an int.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(124)]
        public extern virtual int AddOpLog([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, int nOperatType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strObjectId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strObjectName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDesc);

        /// <summary>
        /// Camera id and filter as BSTRs; no result data parameter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(141)]
        public extern virtual int QueryRecord([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter);

        /// <summary>
        /// The argument order differs from DownloadDeviceFile: here the camera id comes first and
        /// nCategory second, so code written against one cannot be copied to the other unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(142)]
        public extern virtual int DownloadRecord([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strLocalPath);

        /// <summary>
        /// Camera id, category and record URL, the same first three arguments as DownloadRecord.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(143)]
        public extern virtual int DeleteRecord([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// Same three arguments as DeleteRecord.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(144)]
        public extern virtual int CancelDownloadRecord([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// nProtect is a trailing int after the DeleteRecord-style keys, forwarded unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(145)]
        public extern virtual int SetProtectRecord([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl, int nProtect);

        /// <summary>
        /// Takes only a record URL, with no camera id, unlike the other record members.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(146)]
        public extern virtual int PlayRecord([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// nCategory comes before the camera id here, the reverse of DownloadRecord; both are
        /// positional and of different types, so a swap fails to compile.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(147)]
        public extern virtual int GetDownloadList(int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, out byte pDataInfos, int nDataLen);

        /// <summary>
        /// nOperat and nCategory are both leading ints and positional, so swapping them compiles
        /// and sends different values.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(154)]
        public extern virtual int SetStoragePolicy(int nOperat, int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, ref byte pstInfo);

        /// <summary>
        /// Category, domain and filter, then the output address and nDataLen.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(156)]
        public extern virtual int GetStoragePolicy(int nCategory, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter, out byte pDataInfos, int nDataLen);

        /// <summary>
        /// nOperat, a domain id and a record address, with no category, unlike SetStoragePolicy.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(157)]
        public extern virtual int SetRecordScheme(int nOperat, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, ref byte pstInfo);

        /// <summary>
        /// Domain and filter, then the output address and nDataLen.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(158)]
        public extern virtual int GetRecordScheme([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter, out byte pDataInfos, int nDataLen);

        /// <summary>
        /// Camera id only; StartRecordPlay and the following playback members take the same id.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(171)]
        public extern virtual int InviteRecordPlay([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// Camera id and record URL, the pair that PauseRecordPlay, StopRecordPlay,
        /// GetRecordPlayInfo, RecordLivePlay and RecordReplay also take.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(173)]
        public extern virtual int StartRecordPlay([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// Same two strings as StartRecordPlay.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(174)]
        public extern virtual int PauseRecordPlay([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// Keyed only by camera id, with no URL; SetRecordPlayParam takes the same id plus a
        /// string.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(175)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetRecordPlayParam([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// The second BSTR goes verbatim, so its format is whatever the object accepts.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(176)]
        public extern virtual int SetRecordPlayParam([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordPlayParam);

        /// <summary>
        /// Same camera id and URL pair as StartRecordPlay.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(177)]
        public extern virtual int StopRecordPlay([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// Keyed by the same pair and returns text, or null for a null BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(178)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public extern virtual string GetRecordPlayInfo([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// Same two strings as StartRecordPlay; only the DispId tells it apart from RecordReplay.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(179)]
        public extern virtual int RecordLivePlay([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// Signature identical to RecordLivePlay.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(180)]
        public extern virtual int RecordReplay([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strRecordUrl);

        /// <summary>
        /// Camera id only, with no URL.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(181)]
        public extern virtual int PlayRecordNext([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strCameraId);

        /// <summary>
        /// Domain and filter, then output storage and its length, as in GetRecordScheme.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(191)]
        public extern virtual int GetAlmActionRelation([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter, out byte pDataInfos, int nDataLen);

        /// <summary>
        /// nOperat, domain id and a record address, the same shape as SetRecordScheme.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(192)]
        public extern virtual int SetAlmActionRelation(int nOperat, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, ref byte pstInfo);

        /// <summary>
        /// Same shape as GetAlmActionRelation.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(193)]
        public extern virtual int GetSysAlmFwList([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter, out byte pDataInfos, int nDataLen);

        /// <summary>
        /// Same shape as SetAlmActionRelation.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(194)]
        public extern virtual int SetSysAlmFwList(int nOperat, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, ref byte pstInfo);

        /// <summary>
        /// Unlike the list getters, no length goes in. The length comes back through pnDataLen, and
        /// data is written from pVssInfo.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(201)]
        public extern virtual int GetVSSInfo(int nVSSId, out int pnDataLen, out byte pVssInfo);

        /// <summary>
        /// OperatType and one record address; no length is sent.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(202)]
        public extern virtual int SetVSSInfo(int OperatType, ref byte pVssInfo);

        /// <summary>
        /// No key argument, just output storage and its length.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        public extern virtual int GetVSSInfoAll(out byte pDataInfos, int nDataLen);

        /// <summary>
        /// nType is forwarded unchanged, and the int result is the only thing that comes back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        public extern virtual int SetRespType(int nType);

        /// <summary>
        /// Only a record address; no operation code or length accompanies it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(213)]
        public extern virtual int SetLocalInfoEx(ref byte pDataInfo);

        /// <summary>
        /// nIndex selects what is read, and output goes to pDataInfo with no length.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(214)]
        public extern virtual int GetLocalInfoEx(int nIndex, out byte pDataInfo);

        /// <summary>
        /// The destination comes first and the source second. Both are strings, so a reversed call
        /// still compiles.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(216)]
        public extern virtual int DatFileToAvi([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDestFile, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSrcFile);

        /// <summary>
        /// Three strings pass through verbatim, and the int is the only result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(220)]
        public extern virtual int GetRecordCount([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDomainId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strTableName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFilter);

        /// <summary>
        /// The control's two events. Adding or removing a handler goes, through the runtime, to
        /// _IPlatInterActiveEvents_EventProvider, which advises one sink per handler.
        /// </summary>
        [method: global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual event global::PlatInterfaceLib._IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler OnInterfaceXMLResp;

        /// <summary>
        /// Declared the same way as OnInterfaceXMLResp and differing only in delegate type, so a
        /// handler must match _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler exactly, and
        /// each event's handlers are added and removed independently.
        /// </summary>
        [method: global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual event global::PlatInterfaceLib._IPlatInterActiveEvents_OnInterfaceDataRespEventHandler OnInterfaceDataResp;
    }
}
