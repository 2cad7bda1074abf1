#pragma warning disable 1591

namespace PlatInterfaceLib
{

    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The interface IPlatInterActive wraps the IDispatch interface PlatLib 1.0 Type Library.
    /// </summary>
    [TypeLibType(4288)]                                                     // TypeLibTypeFlags.FDispatchable | FNonExtensible | FDual = 0x1000 + 0x80 + 0x40 = 4288
    [Guid("3F80B2C1-C502-4381-831C-A6DD2EE8FACC")]
    [ComImport]
    public interface IPlatInterActive
    {

        /// <summary>
        /// Wraps the IDispatch interface LoginPlat.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]                                                         // DISPID 1
        string LoginPlat([MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strUserName,
                         [MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strPassword,
                         [MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strPlatIPAddr,
                         ushort nPlatPort,                                  // VT_UI2 = 18
                         int nLoginType);                                   // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface LogoutPlat.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]                                                         // DISPID 2
        int LogoutPlat();

        /// <summary>
        /// Wraps the IDispatch interface ReAuthen.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]                                                         // DISPID 3
        int ReAuthen([MarshalAs(UnmanagedType.BStr)]                        // VT_BSTR = 8
                     string strPassword);

        /// <summary>
        /// Wraps the IDispatch interface ChangePassword.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]                                                         // DISPID 4
        int ChangePassword([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strOldPassword,
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strNewPassword);

        /// <summary>
        /// Wraps the IDispatch interface ReleaseCtrl.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]                                                         // DISPID 5
        int ReleaseCtrl();

        /// <summary>
        /// Wraps the IDispatch interface LoginPlatEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]                                                         // DISPID 6
        int LoginPlatEx(ref byte lpLoginInfo,                               // VT_UI1 | VT_BYREF = 16401
                        out byte lpLoginResult);                            // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface QueryUserGroupList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]                                                        // DISPID 11
        int QueryUserGroupList();

        /// <summary>
        /// Wraps the IDispatch interface QueryUserList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]                                                        // DISPID 12
        int QueryUserList();

        /// <summary>
        /// Wraps the IDispatch interface SetUserGroup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]                                                        // DISPID 13
        int SetUserGroup(int nOperat,                                       // VT_INT = 22
                         ref byte stGroupInfo);                             // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface SetUser.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]                                                        // DISPID 14
        int SetUser(int nOperat,                                            // VT_INT = 22
                    ref byte lpUserInfo);                                   // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface QueryUserGroup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]                                                        // DISPID 15
        int QueryUserGroup([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strGroupId);

        /// <summary>
        /// Wraps the IDispatch interface QueryUser.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]                                                        // DISPID 16
        int QueryUser([MarshalAs(UnmanagedType.BStr)]                       // VT_BSTR = 8
                      string strUserId);

        /// <summary>
        /// Wraps the IDispatch interface SetUserPassword.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]                                                        // DISPID 17
        int SetUserPassword([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strUserId,
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strPassword);

        /// <summary>
        /// Wraps the IDispatch interface GetPollScheme.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]                                                        // DISPID 21
        string GetPollScheme([MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strUserId,
                             int nScheme,                                   // VT_INT = 22
                             int nRectNo);                                  // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetPollScheme.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]                                                        // DISPID 22
        int SetPollScheme(int OperatType,                                   // VT_INT = 22
                          [MarshalAs(UnmanagedType.BStr)]                   // VT_BSTR = 8
                          string strUserId,
                          int nScheme,                                      // VT_INT = 22
                          int nRectNo,                                      // VT_INT = 22
                          [MarshalAs(UnmanagedType.BStr)]                   // VT_BSTR = 8
                          string strPollScheme);

        /// <summary>
        /// Wraps the IDispatch interface GetPlaySchemeInfo.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]                                                        // DISPID 23
        string GetPlaySchemeInfo([MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strUserId,
                                 int nPlayer);                              // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetPlaySchemeInfo.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]                                                        // DISPID 24
        int SetPlaySchemeInfo(int OperatType,                               // VT_INT = 22
                              [MarshalAs(UnmanagedType.BStr)]               // VT_BSTR = 8
                              string strUserId,
                              int nPlayer,                                  // VT_INT = 22
                              [MarshalAs(UnmanagedType.BStr)]               // VT_BSTR = 8
                              string strInfo);

        /// <summary>
        /// Wraps the IDispatch interface GetLastScheme.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]                                                        // DISPID 25
        int GetLastScheme([MarshalAs(UnmanagedType.BStr)]                   // VT_BSTR = 8
                          string strUserId);

        /// <summary>
        /// Wraps the IDispatch interface SetLastScheme.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]                                                        // DISPID 26
        int SetLastScheme(int OperatType,                                   // VT_INT = 22
                          [MarshalAs(UnmanagedType.BStr)]                   // VT_BSTR = 8
                          string strUserId,
                          int nScheme);                                     // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface GetPlaySchemeInfos.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]                                                        // DISPID 27
        string GetPlaySchemeInfos([MarshalAs(UnmanagedType.BStr)]           // VT_BSTR = 8
                                  string strUserId);

        /// <summary>
        /// Wraps the IDispatch interface GetCameraBasicInfo.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]                                                        // DISPID 31
        string GetCameraBasicInfo([MarshalAs(UnmanagedType.BStr)]           // VT_BSTR = 8
                                  string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface GetCameraVSSInfo.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32)]                                                        // DISPID 32
        string GetCameraVSSInfo([MarshalAs(UnmanagedType.BStr)]             // VT_BSTR = 8
                                string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface GetDeviceListXML.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(33)]                                                        // DISPID 33
        string GetDeviceListXML();

        /// <summary>
        /// Wraps the IDispatch interface GetDeviceList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34)]                                                        // DISPID 34
        int GetDeviceList(out byte pstDeviceList,                           // VT_UI1 | VT_BYREF = 16401
                          int nDataLen);                                    // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface GetCameraByMaster.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(35)]                                                        // DISPID 35
        string GetCameraByMaster([MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strMasterId,
                                 int nCamera);                              // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface GetMasterDevice.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(41)]                                                        // DISPID 41
        int GetMasterDevice([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strDeviceId,
                            ref byte bpBaseInfo,                            // VT_UI1 | VT_BYREF = 16401
                            ref byte bpMasterInfo);                         // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface SetMasterDevice.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(42)]                                                        // DISPID 42
        int SetMasterDevice(int nOperat,                                    // VT_INT = 22
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strDeviceId,
                            ref byte bpBaseInfo,                            // VT_UI1 | VT_BYREF = 16401
                            ref byte bpMasterInfo);                         // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetSlaveDevice.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(43)]                                                        // DISPID 43
        int GetSlaveDevice([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strDeviceId,
                           ref byte bpBaseInfo,                             // VT_UI1 | VT_BYREF = 16401
                           ref byte bpCameraInfo,                           // VT_UI1 | VT_BYREF = 16401
                           ref byte bpDevRelation);                         // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface SetSlaveDevice.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(44)]                                                        // DISPID 44
        int SetSlaveDevice(int nOperat,                                     // VT_INT = 22
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strDeviceId,
                           ref byte bpBaseInfo,                             // VT_UI1 | VT_BYREF = 16401
                           ref byte bpCameraInfo,                           // VT_UI1 | VT_BYREF = 16401
                           ref byte bpDevRelation);                         // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface SetDevRelatedUser.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(45)]                                                        // DISPID 45
        int SetDevRelatedUser(int nOperat,                                  // VT_INT = 22
                              ref byte pInfo);                              // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetDevRelatedUser.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(46)]                                                        // DISPID 46
        int GetDevRelatedUser([MarshalAs(UnmanagedType.BStr)]               // VT_BSTR = 8
                              string strFilter,
                              out byte pDataInfos,                          // VT_UI1 | VT_BYREF = 16401
                              int nDataLen);                                // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface GetDeviceGroupList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(47)]                                                        // DISPID 47
        int GetDeviceGroupList(ref byte pDataInfos,                         // VT_UI1 | VT_BYREF = 16401
                               int nDataLen);                               // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetDeviceGroup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(48)]                                                        // DISPID 48
        int SetDeviceGroup(int nOperat,                                     // VT_INT = 22
                           ref byte bpInfo);                                // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface DelDevRelatedUser.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(49)]                                                        // DISPID 49
        int DelDevRelatedUser([MarshalAs(UnmanagedType.BStr)]               // VT_BSTR = 8
                              string strDomainId,
                              int nType,                                    // VT_INT = 22
                              [MarshalAs(UnmanagedType.BStr)]               // VT_BSTR = 8
                              string strInfo);

        /// <summary>
        /// Wraps the IDispatch interface QueryDomainList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(51)]                                                        // DISPID 51
        int QueryDomainList();

        /// <summary>
        /// Wraps the IDispatch interface QueryDomainRelationList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(52)]                                                        // DISPID 52
        int QueryDomainRelationList();

        /// <summary>
        /// Wraps the IDispatch interface SetDomainInfo.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(53)]                                                        // DISPID 53
        int SetDomainInfo(int nOperat,                                      // VT_INT = 22
                          ref byte pInfo);                                  // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface QueryDomainInfo.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(54)]                                                        // DISPID 54
        int QueryDomainInfo([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strDomainId,
                            out byte pInfo);                                // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface SetDevLocation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(55)]                                                        // DISPID 55
        int SetDevLocation(int nOperat,                                     // VT_INT = 22
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strDomainId,
                           ref byte pInfo);                                 // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetDevLocation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(56)]                                                        // DISPID 56
        int GetDevLocation([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strDomainId,
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strDevId,
                           out byte pInfo);                                 // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface QueryDeviceFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61)]                                                        // DISPID 61
        int QueryDeviceFile([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strFilter);

        /// <summary>
        /// Wraps the IDispatch interface DownloadDeviceFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62)]                                                        // DISPID 62
        int DownloadDeviceFile(int nType,                                   // VT_INT = 22
                               [MarshalAs(UnmanagedType.BStr)]              // VT_BSTR = 8
                               string strCameraId,
                               [MarshalAs(UnmanagedType.BStr)]              // VT_BSTR = 8
                               string strFileURL,
                               [MarshalAs(UnmanagedType.BStr)]              // VT_BSTR = 8
                               string strLocalPath);

        /// <summary>
        /// Wraps the IDispatch interface UploadDeviceFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63)]                                                        // DISPID 63
        int UploadDeviceFile(int nType,                                     // VT_INT = 22
                             [MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strCameraId,
                             [MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strFilePath);

        /// <summary>
        /// Wraps the IDispatch interface CancelDownloadDeviceFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64)]                                                        // DISPID 64
        int CancelDownloadDeviceFile(int nType,                             // VT_INT = 22
                                     [MarshalAs(UnmanagedType.BStr)]        // VT_BSTR = 8
                                     string strCameraId,
                                     [MarshalAs(UnmanagedType.BStr)]        // VT_BSTR = 8
                                     string strFileURL);

        /// <summary>
        /// Wraps the IDispatch interface CancelUploadDeviceFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65)]                                                        // DISPID 65
        int CancelUploadDeviceFile(int nType,                               // VT_INT = 22
                                   [MarshalAs(UnmanagedType.BStr)]          // VT_BSTR = 8
                                   string strCameraId,
                                   [MarshalAs(UnmanagedType.BStr)]          // VT_BSTR = 8
                                   string strFilePath);

        /// <summary>
        /// Wraps the IDispatch interface InviteDeviceMonitor.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(81)]                                                        // DISPID 81
        string InviteDeviceMonitor([MarshalAs(UnmanagedType.BStr)]          // VT_BSTR = 8
                                   string strCameraId,
                                   int nResolution,                         // VT_INT = 22
                                   int nRecvPort,                           // VT_INT = 22
                                   int nPollNum);                           // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface StopDeviceMonitor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(82)]                                                        // DISPID 82
        int StopDeviceMonitor([MarshalAs(UnmanagedType.BStr)]               // VT_BSTR = 8
                              string strCameraId,
                              int nResolution);                             // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface GetDeviceState.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(83)]                                                        // DISPID 83
        string GetDeviceState([MarshalAs(UnmanagedType.BStr)]               // VT_BSTR = 8
                              string sDomainId);

        /// <summary>
        /// Wraps the IDispatch interface InvitePTZControl.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(91)]                                                        // DISPID 91
        int InvitePTZControl([MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface SendPTZCmd.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(92)]                                                        // DISPID 92
        int SendPTZCmd([MarshalAs(UnmanagedType.BStr)]                      // VT_BSTR = 8
                       string strCameraId,
                       int nType,                                           // VT_INT = 22
                       [MarshalAs(UnmanagedType.BStr)]                      // VT_BSTR = 8
                       string strCmdInfo);

        /// <summary>
        /// Wraps the IDispatch interface SendConfigReq.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(93)]                                                        // DISPID 93
        int SendConfigReq([MarshalAs(UnmanagedType.BStr)]                   // VT_BSTR = 8
                          string strCameraId,
                          [MarshalAs(UnmanagedType.BStr)]                   // VT_BSTR = 8
                          string strXMLInfo);

        /// <summary>
        /// Wraps the IDispatch interface RequestTalk.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(101)]                                                       // DISPID 101
        int RequestTalk([MarshalAs(UnmanagedType.BStr)]                     // VT_BSTR = 8
                        string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface RequestBroadcast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(102)]                                                       // DISPID 102
        int RequestBroadcast(int nVSSId,                                    // VT_INT = 22
                             [MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string listDeviceId);

        /// <summary>
        /// Wraps the IDispatch interface StopTalk.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(103)]                                                       // DISPID 103
        int StopTalk([MarshalAs(UnmanagedType.BStr)]                        // VT_BSTR = 8
                     string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface StopBroadcast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(104)]                                                       // DISPID 104
        int StopBroadcast(int nVSSId);                                      // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface QueryLogXML.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(121)]                                                       // DISPID 121
        string QueryLogXML(int nCategory,                                   // VT_INT = 22
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strDomainId,
                           int nPage,                                       // VT_INT = 22
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strFilter);

        /// <summary>
        /// Wraps the IDispatch interface QueryLogData.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(122)]                                                       // DISPID 122
        int QueryLogData(int nCategory,                                     // VT_INT = 22
                         [MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strDomainId,
                         int nPage,                                         // VT_INT = 22
                         [MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strFilter,
                         out byte pDataInfos,                               // VT_UI1 | VT_BYREF = 16401
                         int nDataLen);                                     // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface DeleteLog.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(123)]                                                       // DISPID 123
        int DeleteLog(int nCategory,                                        // VT_INT = 22
                      [MarshalAs(UnmanagedType.BStr)]                       // VT_BSTR = 8
                      string strDomainId,
                      [MarshalAs(UnmanagedType.BStr)]                       // VT_BSTR = 8
                      string strFilter);

        /// <summary>
        /// Wraps the IDispatch interface AddOpLog.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(124)]                                                       // DISPID 124
        int AddOpLog([MarshalAs(UnmanagedType.BStr)]                        // VT_BSTR = 8
                     string strDomainId,
                     int nOperatType,                                       // VT_INT = 22
                     [MarshalAs(UnmanagedType.BStr)]                        // VT_BSTR = 8
                     string strObjectId,
                     [MarshalAs(UnmanagedType.BStr)]                        // VT_BSTR = 8
                     string strObjectName,
                     [MarshalAs(UnmanagedType.BStr)]                        // VT_BSTR = 8
                     string strDesc);

        /// <summary>
        /// Wraps the IDispatch interface QueryRecord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(141)]                                                       // DISPID 141
        int QueryRecord([MarshalAs(UnmanagedType.BStr)]                     // VT_BSTR = 8
                        string strCameraId,
                        [MarshalAs(UnmanagedType.BStr)]                     // VT_BSTR = 8
                        string strFilter);

        /// <summary>
        /// Wraps the IDispatch interface DownloadRecord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(142)]                                                       // DISPID 142
        int DownloadRecord([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                           string strCameraId,
                           int nCategory,                                   // VT_INT = 22
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strRecordUrl,
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strLocalPath);

        /// <summary>
        /// Wraps the IDispatch interface DeleteRecord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(143)]                                                       // DISPID 143
        int DeleteRecord([MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strCameraId,
                         int nCategory,                                     // VT_INT = 22
                         [MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface CancelDownloadRecord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(144)]                                                       // DISPID 144
        int CancelDownloadRecord([MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strCameraId,
                                 int nCategory,                             // VT_INT = 22
                                 [MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface SetProtectRecord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(145)]                                                       // DISPID 145
        int SetProtectRecord([MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strCameraId,
                             int nCategory,                                 // VT_INT = 22
                             [MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strRecordUrl,
                             int nProtect);                                 // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface PlayRecord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(146)]                                                       // DISPID 146
        int PlayRecord([MarshalAs(UnmanagedType.BStr)]                      // VT_BSTR = 8
                       string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface GetDownloadList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(147)]                                                       // DISPID 147
        int GetDownloadList(int nCategory,                                  // VT_INT = 22
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strCameraId,
                            out byte pDataInfos,                            // VT_UI1 | VT_BYREF = 16401
                            int nDataLen);                                  // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetStoragePolicy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(154)]                                                       // DISPID 154
        int SetStoragePolicy(int nOperat,                                   // VT_INT = 22
                             int nCategory,                                 // VT_INT = 22
                             [MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strDomainId,
                             ref byte pstInfo);                             // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetStoragePolicy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(156)]                                                       // DISPID 156
        int GetStoragePolicy(int nCategory,                                 // VT_INT = 22
                             [MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strDomainId,
                             [MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strFilter,
                             out byte pDataInfos,                           // VT_UI1 | VT_BYREF = 16401
                             int nDataLen);                                 // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetRecordScheme.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(157)]                                                       // DISPID 157
        int SetRecordScheme(int nOperat,                                    // VT_INT = 22
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strDomainId,
                            ref byte pstInfo);                              // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetRecordScheme.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(158)]                                                       // DISPID 158
        int GetRecordScheme([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strDomainId,
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strFilter,
                            out byte pDataInfos,                            // VT_UI1 | VT_BYREF = 16401
                            int nDataLen);                                  // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface InviteRecordPlay.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(171)]                                                       // DISPID 171
        int InviteRecordPlay([MarshalAs(UnmanagedType.BStr)]                // VT_BSTR = 8
                             string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface StartRecordPlay.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(173)]                                                       // DISPID 173
        int StartRecordPlay([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strCameraId,
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface PauseRecordPlay.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(174)]                                                       // DISPID 174
        int PauseRecordPlay([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strCameraId,
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface GetRecordPlayParam.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(175)]                                                       // DISPID 175
        string GetRecordPlayParam([MarshalAs(UnmanagedType.BStr)]           // VT_BSTR = 8
                                  string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface SetRecordPlayParam.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(176)]                                                       // DISPID 176
        int SetRecordPlayParam([MarshalAs(UnmanagedType.BStr)]              // VT_BSTR = 8
                               string strCameraId,
                               [MarshalAs(UnmanagedType.BStr)]              // VT_BSTR = 8
                               string strRecordPlayParam);

        /// <summary>
        /// Wraps the IDispatch interface StopRecordPlay.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(177)]                                                       // DISPID 177
        int StopRecordPlay([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strCameraId,
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface GetRecordPlayInfo.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]                             // VT_BSTR = 8
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(178)]                                                       // DISPID 178
        string GetRecordPlayInfo([MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strCameraId,
                                 [MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface RecordLivePlay.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(179)]                                                       // DISPID 179
        int RecordLivePlay([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strCameraId,
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface RecordReplay.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(180)]                                                       // DISPID 180
        int RecordReplay([MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strCameraId,
                         [MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strRecordUrl);

        /// <summary>
        /// Wraps the IDispatch interface PlayRecordNext.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(181)]                                                       // DISPID 181
        int PlayRecordNext([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strCameraId);

        /// <summary>
        /// Wraps the IDispatch interface GetAlmActionRelation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(191)]                                                       // DISPID 191
        int GetAlmActionRelation([MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strDomainId,
                                 [MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strFilter,
                                 out byte pDataInfos,                       // VT_UI1 | VT_BYREF = 16401
                                 int nDataLen);                             // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetAlmActionRelation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(192)]                                                       // DISPID 192
        int SetAlmActionRelation(int nOperat,                               // VT_INT = 22
                                 [MarshalAs(UnmanagedType.BStr)]            // VT_BSTR = 8
                                 string strDomainId,
                                 ref byte pstInfo);                         // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetSysAlmFwList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(193)]                                                       // DISPID 193
        int GetSysAlmFwList([MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strDomainId,
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strFilter,
                            out byte pDataInfos,                            // VT_UI1 | VT_BYREF = 16401
                            int nDataLen);                                  // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetSysAlmFwList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(194)]                                                       // DISPID 194
        int SetSysAlmFwList(int nOperat,                                    // VT_INT = 22
                            [MarshalAs(UnmanagedType.BStr)]                 // VT_BSTR = 8
                            string strDomainId,
                            ref byte pstInfo);                              // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetVSSInfo.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]                                                       // DISPID 201
        int GetVSSInfo(int nVSSId,                                          // VT_INT = 22
                       out int pnDataLen,                                   // VT_INT | VT_BYREF = 16406
                       out byte pVssInfo);                                  // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface SetVSSInfo.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]                                                       // DISPID 202
        int SetVSSInfo(int OperatType,                                      // VT_INT = 22
                       ref byte pVssInfo);                                  // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetVSSInfoAll.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]                                                       // DISPID 203
        int GetVSSInfoAll(out byte pDataInfos,                              // VT_UI1 | VT_BYREF = 16401
                          int nDataLen);                                    // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetRespType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]                                                       // DISPID 210
        int SetRespType(int nType);                                         // VT_INT = 22

        /// <summary>
        /// Wraps the IDispatch interface SetLocalInfoEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]                                                       // DISPID 213
        int SetLocalInfoEx(ref byte pDataInfo);                             // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface GetLocalInfoEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]                                                       // DISPID 214
        int GetLocalInfoEx(int nIndex,                                      // VT_INT = 22
                           out byte pDataInfo);                             // VT_UI1 | VT_BYREF = 16401

        /// <summary>
        /// Wraps the IDispatch interface DatFileToAvi.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]                                                       // DISPID 216
        int DatFileToAvi([MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strDestFile,
                         [MarshalAs(UnmanagedType.BStr)]                    // VT_BSTR = 8
                         string strSrcFile);

        /// <summary>
        /// Wraps the IDispatch interface GetRecordCount.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]                                                       // DISPID 220
        int GetRecordCount([MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strDomainId,
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strTableName,
                           [MarshalAs(UnmanagedType.BStr)]                  // VT_BSTR = 8
                           string strFilter);
    }
}
