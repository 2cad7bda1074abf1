/*
 * Wraps a COM ActiveX control as a Windows Forms control. AxPlatInterActive derives from AxHost,
 * which creates the underlying object from the class id given to its base constructor. Once the
 * control is hosted, AttachInterfaces stores the object's IPlatInterActive interface in ocx. Every
 * public method checks that field, throws InvalidActiveXStateException while it is null, and
 * otherwise forwards its arguments and returns the control's result unchanged. CreateSink connects
 * an event multicaster to the control's _IPlatInterActiveEvents connection point and DetachSink
 * disconnects it, while the two internal Raise methods hand responses to whoever subscribed to
 * OnInterfaceXMLResp or OnInterfaceDataResp.
 */
namespace AxPlatInterfaceLib
{
    /// <summary>
    /// DesignTimeVisible(true) lets the Forms designer show the control. DefaultEvent makes
    /// OnInterfaceXMLResp the event the designer wires up on double-click. The Clsid attribute
    /// carries the same class id string the constructor passes to AxHost, so the two must stay
    /// identical if either is changed.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true), 
    System.ComponentModel.DefaultEventAttribute("OnInterfaceXMLResp"), 
    System.Windows.Forms.AxHost.ClsidAttribute("{12f1d13e-5af7-477e-9383-efbedd398f18}")]
    public class AxPlatInterActive : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Interface to the hosted COM object. It stays null until AttachInterfaces succeeds, and
        /// each wrapper method treats null as "no usable control" and throws instead of forwarding.
        /// </summary>
        private PlatInterfaceLib.IPlatInterActive ocx;
        
        /// <summary>
        /// Sink object that CreateSink builds and registers with the control's connection point. It
        /// is constructed with this control as its argument, and the field keeps it referenced for
        /// as long as the connection exists.
        /// </summary>
        private AxPlatInterActiveEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle for the connection made in CreateSink, which DetachSink uses to disconnect. It
        /// remains null if CreateSink threw before or while creating it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate for OnInterfaceXMLResp. It is null while nobody is subscribed, and
        /// RaiseOnOnInterfaceXMLResp checks for that before invoking it.
        /// </summary>
        private _IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler onInterfaceXMLResp;
        
        /// <summary>
        /// Backing delegate for OnInterfaceDataResp, kept apart from the XML one, so a handler on
        /// one event never receives the other event's responses.
        /// </summary>
        private _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler onInterfaceDataResp;
        
        /// <summary>
        /// Only passes the class id to AxHost, which creates the ActiveX object later when it
        /// brings the control up, not here. ocx is therefore still null when the constructor
        /// returns, and any wrapper method called from a derived constructor would throw.
        /// </summary>
        public AxPlatInterActive() : 
                base("12f1d13e-5af7-477e-9383-efbedd398f18")
        {
        }

        /// <summary>
        /// Custom accessors that only combine or remove delegates in onInterfaceXMLResp. Adding the
        /// same handler twice makes it run twice per event, and removing a handler that was never
        /// added leaves the list as it was.
        /// </summary>
        public event _IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler OnInterfaceXMLResp
        {
            // Synchronized locks on this instance while the add runs, so subscriptions made from
            // several threads at once cannot overwrite one another's combined delegate.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                    this.onInterfaceXMLResp += value;
                }
            // The matching remove takes the same instance lock, so an add and a remove on this
            // event cannot interleave.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                    this.onInterfaceXMLResp -= value;
                }
        }

        /// <summary>
        /// Same pattern as OnInterfaceXMLResp, but it stores into onInterfaceDataResp. Because all
        /// four accessors lock on the same instance, an add on one event and a remove on the other
        /// are also serialised.
        /// </summary>
        public event _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler OnInterfaceDataResp
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                    this.onInterfaceDataResp += value;
                }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                    this.onInterfaceDataResp -= value;
                }
        }
        
        /// <summary>
        /// Forwards camera id, category, record URL and protect flag in that order and returns the
        /// control's int unchanged. The wrapper does no validation of its own, so null or empty
        /// strings reach the control as given.
        /// </summary>
        public virtual int SetProtectRecord(string strCameraId, int nCategory, string strRecordUrl, int nProtect)
        {
            // ocx is null before the control is created, or when AttachInterfaces swallowed a
            // failure. The exception names the method called and marks the access as a method
            // invocation rather than a property get or set.
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetProtectRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetProtectRecord(strCameraId, nCategory, strRecordUrl, nProtect);
            return ret;
        }
        
        /// <summary>
        /// Takes only a record URL with no camera id, unlike StartRecordPlay and the other playback
        /// calls below. The int result comes back as the control returned it.
        /// </summary>
        public virtual int PlayRecord(string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.PlayRecord(strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// pDataInfos is a single byte passed as out, so the control receives that byte's address
        /// and writes through it. nDataLen is forwarded beside it as a plain value. Being out, the
        /// variable needs no value before the call.
        /// </summary>
        public virtual int GetDownloadList(int nCategory, string strCameraId, out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDownloadList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetDownloadList(nCategory, strCameraId, out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// pstInfo is passed by ref, so C# requires the caller to assign it first, and anything the
        /// control writes back is visible after the call. nOperat, nCategory and the domain id go
        /// through untouched.
        /// </summary>
        public virtual int SetStoragePolicy(int nOperat, int nCategory, string strDomainId, ref byte pstInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetStoragePolicy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetStoragePolicy(nOperat, nCategory, strDomainId, ref pstInfo);
            return ret;
        }
        
        /// <summary>
        /// Same out-byte convention as GetDownloadList, keyed by category and domain and narrowed
        /// by strFilter. Both the written byte and the int return are handed back unchanged.
        /// </summary>
        public virtual int GetStoragePolicy(int nCategory, string strDomainId, string strFilter, out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetStoragePolicy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetStoragePolicy(nCategory, strDomainId, strFilter, out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Mirrors SetStoragePolicy without the category argument: the operation code, the domain
        /// id, then the ref byte, in that order.
        /// </summary>
        public virtual int SetRecordScheme(int nOperat, string strDomainId, ref byte pstInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetRecordScheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetRecordScheme(nOperat, strDomainId, ref pstInfo);
            return ret;
        }
        
        /// <summary>
        /// Read counterpart of SetRecordScheme, with the same out-byte and length pair used by
        /// GetStoragePolicy, keyed only by domain and filter.
        /// </summary>
        public virtual int GetRecordScheme(string strDomainId, string strFilter, out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRecordScheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetRecordScheme(strDomainId, strFilter, out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Takes just the camera id. StartRecordPlay, PauseRecordPlay and StopRecordPlay each add a
        /// record URL beside it.
        /// </summary>
        public virtual int InviteRecordPlay(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InviteRecordPlay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.InviteRecordPlay(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// Forwards camera id and record URL in that order. The same pair is taken by
        /// PauseRecordPlay, StopRecordPlay, GetRecordPlayInfo, RecordLivePlay and RecordReplay.
        /// </summary>
        public virtual int StartRecordPlay(string strCameraId, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StartRecordPlay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.StartRecordPlay(strCameraId, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// Same argument pair as StartRecordPlay. Only the control method being called differs.
        /// </summary>
        public virtual int PauseRecordPlay(string strCameraId, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PauseRecordPlay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.PauseRecordPlay(strCameraId, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// Returns the control's string directly, and the wrapper does no null check on it, so a
        /// null result reaches the caller as null.
        /// </summary>
        public virtual string GetRecordPlayParam(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRecordPlayParam", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetRecordPlayParam(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// Write side of GetRecordPlayParam. The parameter string is passed through as given, with
        /// no parsing here.
        /// </summary>
        public virtual int SetRecordPlayParam(string strCameraId, string strRecordPlayParam)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetRecordPlayParam", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetRecordPlayParam(strCameraId, strRecordPlayParam);
            return ret;
        }
        
        /// <summary>
        /// Closes the same camera and URL pair that StartRecordPlay used. The int status is
        /// returned unchanged.
        /// </summary>
        public virtual int StopRecordPlay(string strCameraId, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopRecordPlay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.StopRecordPlay(strCameraId, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// String-returning query keyed by the same camera and URL pair as the playback commands.
        /// The result is returned exactly as the control produced it.
        /// </summary>
        public virtual string GetRecordPlayInfo(string strCameraId, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRecordPlayInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetRecordPlayInfo(strCameraId, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// Another camera-plus-URL command whose int result passes straight through.
        /// </summary>
        public virtual int RecordLivePlay(string strCameraId, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecordLivePlay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.RecordLivePlay(strCameraId, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// Same shape as RecordLivePlay. The wrapper keeps no playback state of its own, so any
        /// sequencing between these calls is up to the control.
        /// </summary>
        public virtual int RecordReplay(string strCameraId, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecordReplay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.RecordReplay(strCameraId, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// Keyed only by camera id. Which record counts as next is decided by the control, since
        /// this method holds no position itself.
        /// </summary>
        public virtual int PlayRecordNext(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayRecordNext", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.PlayRecordNext(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// Domain-and-filter query that writes into the out byte, following the same convention as
        /// GetRecordScheme.
        /// </summary>
        public virtual int GetAlmActionRelation(string strDomainId, string strFilter, out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAlmActionRelation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetAlmActionRelation(strDomainId, strFilter, out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Write side of GetAlmActionRelation. The ref byte must be assigned before the call, and
        /// the operation code is forwarded as is.
        /// </summary>
        public virtual int SetAlmActionRelation(int nOperat, string strDomainId, ref byte pstInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetAlmActionRelation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetAlmActionRelation(nOperat, strDomainId, ref pstInfo);
            return ret;
        }
        
        /// <summary>
        /// Same domain, filter, out byte and length signature as GetAlmActionRelation, aimed at a
        /// different control method.
        /// </summary>
        public virtual int GetSysAlmFwList(string strDomainId, string strFilter, out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSysAlmFwList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetSysAlmFwList(strDomainId, strFilter, out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Same operation code, domain and ref byte layout as SetAlmActionRelation.
        /// </summary>
        public virtual int SetSysAlmFwList(int nOperat, string strDomainId, ref byte pstInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSysAlmFwList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetSysAlmFwList(nOperat, strDomainId, ref pstInfo);
            return ret;
        }
        
        /// <summary>
        /// Has two out parameters: pnDataLen receives a length from the control and pVssInfo is
        /// written through. Unlike the getters above, the caller supplies no buffer length here.
        /// </summary>
        public virtual int GetVSSInfo(int nVSSId, out int pnDataLen, out byte pVssInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetVSSInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetVSSInfo(nVSSId, out pnDataLen, out pVssInfo);
            return ret;
        }
        
        /// <summary>
        /// operatType plays the role that nOperat plays elsewhere. pVssInfo is ref, so it needs a
        /// value before the call.
        /// </summary>
        public virtual int SetVSSInfo(int operatType, ref byte pVssInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetVSSInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetVSSInfo(operatType, ref pVssInfo);
            return ret;
        }
        
        /// <summary>
        /// The out byte and length form with no domain or filter, so the query is not narrowed by
        /// anything the caller passes.
        /// </summary>
        public virtual int GetVSSInfoAll(out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetVSSInfoAll", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetVSSInfoAll(out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Forwards nType as is. The class keeps no copy of it, so the current response type can
        /// only be known from the control.
        /// </summary>
        public virtual int SetRespType(int nType)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetRespType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetRespType(nType);
            return ret;
        }
        
        /// <summary>
        /// Single ref byte and nothing else. The caller's variable must be assigned, and any
        /// write-back by the control is visible afterwards.
        /// </summary>
        public virtual int SetLocalInfoEx(ref byte pDataInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetLocalInfoEx", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetLocalInfoEx(ref pDataInfo);
            return ret;
        }
        
        /// <summary>
        /// Selects by nIndex and writes through the out byte. No length is passed alongside it.
        /// </summary>
        public virtual int GetLocalInfoEx(int nIndex, out byte pDataInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLocalInfoEx", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetLocalInfoEx(nIndex, out pDataInfo);
            return ret;
        }
        
        /// <summary>
        /// strDestFile is the first argument and strSrcFile the second, and both are forwarded in
        /// that order, so swapping them changes which path the control treats as the source.
        /// </summary>
        public virtual int DatFileToAvi(string strDestFile, string strSrcFile)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DatFileToAvi", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.DatFileToAvi(strDestFile, strSrcFile);
            return ret;
        }
        
        /// <summary>
        /// Three strings: domain, table name and filter. The int result is returned exactly as the
        /// control gave it.
        /// </summary>
        public virtual int GetRecordCount(string strDomainId, string strTableName, string strFilter)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRecordCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetRecordCount(strDomainId, strTableName, strFilter);
            return ret;
        }
        
        /// <summary>
        /// Returns a string rather than an int status. nPlatPort is ushort, so only 0–65535 can be
        /// passed, and a wider int needs an explicit cast. Both credential strings are forwarded as
        /// given.
        /// </summary>
        public virtual string LoginPlat(string strUserName, string strPassword, string strPlatIPAddr, ushort nPlatPort, int nLoginType)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoginPlat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.LoginPlat(strUserName, strPassword, strPlatIPAddr, nPlatPort, nLoginType);
            return ret;
        }
        
        /// <summary>
        /// Takes no arguments. The wrapper clears nothing locally, so ocx and the event
        /// subscriptions are left in place after logout.
        /// </summary>
        public virtual int LogoutPlat()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LogoutPlat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.LogoutPlat();
            return ret;
        }
        
        /// <summary>
        /// Forwards the password string alone. No user name is passed here.
        /// </summary>
        public virtual int ReAuthen(string strPassword)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReAuthen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.ReAuthen(strPassword);
            return ret;
        }
        
        /// <summary>
        /// Old password comes first and new second, and both are forwarded in that order.
        /// </summary>
        public virtual int ChangePassword(string strOldPassword, string strNewPassword)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangePassword", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.ChangePassword(strOldPassword, strNewPassword);
            return ret;
        }
        
        /// <summary>
        /// Forwards the release to the control but leaves ocx set, so later wrapper calls still
        /// reach the same interface pointer instead of throwing.
        /// </summary>
        public virtual int ReleaseCtrl()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReleaseCtrl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.ReleaseCtrl();
            return ret;
        }
        
        /// <summary>
        /// lpLoginInfo is ref and so must be assigned before the call. lpLoginResult is out and
        /// written by the control. Unlike LoginPlat, the outcome here is an int.
        /// </summary>
        public virtual int LoginPlatEx(ref byte lpLoginInfo, out byte lpLoginResult)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoginPlatEx", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.LoginPlatEx(ref lpLoginInfo, out lpLoginResult);
            return ret;
        }
        
        /// <summary>
        /// Takes no parameters and returns only an int, so this call delivers no list data through
        /// its signature.
        /// </summary>
        public virtual int QueryUserGroupList()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryUserGroupList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryUserGroupList();
            return ret;
        }
        
        /// <summary>
        /// Same parameterless, int-only shape as QueryUserGroupList.
        /// </summary>
        public virtual int QueryUserList()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryUserList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryUserList();
            return ret;
        }
        
        /// <summary>
        /// Operation code plus a ref byte, following the same write-call convention as
        /// SetDomainInfo and SetDeviceGroup.
        /// </summary>
        public virtual int SetUserGroup(int nOperat, ref byte stGroupInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUserGroup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetUserGroup(nOperat, ref stGroupInfo);
            return ret;
        }
        
        /// <summary>
        /// Same shape as SetUserGroup, applied to user information.
        /// </summary>
        public virtual int SetUser(int nOperat, ref byte lpUserInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetUser(nOperat, ref lpUserInfo);
            return ret;
        }
        
        /// <summary>
        /// Keyed by group id, returning only the control's int.
        /// </summary>
        public virtual int QueryUserGroup(string strGroupId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryUserGroup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryUserGroup(strGroupId);
            return ret;
        }
        
        /// <summary>
        /// Keyed by user id, returning only the control's int.
        /// </summary>
        public virtual int QueryUser(string strUserId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryUser(strUserId);
            return ret;
        }
        
        /// <summary>
        /// User id comes first and password second, forwarded unchanged.
        /// </summary>
        public virtual int SetUserPassword(string strUserId, string strPassword)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUserPassword", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetUserPassword(strUserId, strPassword);
            return ret;
        }
        
        /// <summary>
        /// Keyed by user id, scheme number and rect number. The control's string is returned as is.
        /// </summary>
        public virtual string GetPollScheme(string strUserId, int nScheme, int nRectNo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPollScheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetPollScheme(strUserId, nScheme, nRectNo);
            return ret;
        }
        
        /// <summary>
        /// Write counterpart of GetPollScheme. operatType is added in front, and the scheme string
        /// is passed last.
        /// </summary>
        public virtual int SetPollScheme(int operatType, string strUserId, int nScheme, int nRectNo, string strPollScheme)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPollScheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetPollScheme(operatType, strUserId, nScheme, nRectNo, strPollScheme);
            return ret;
        }
        
        /// <summary>
        /// Keyed by user id and player number. The returned string is not inspected here.
        /// </summary>
        public virtual string GetPlaySchemeInfo(string strUserId, int nPlayer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPlaySchemeInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetPlaySchemeInfo(strUserId, nPlayer);
            return ret;
        }
        
        /// <summary>
        /// Adds operatType and an info string to the keys of GetPlaySchemeInfo.
        /// </summary>
        public virtual int SetPlaySchemeInfo(int operatType, string strUserId, int nPlayer, string strInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPlaySchemeInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetPlaySchemeInfo(operatType, strUserId, nPlayer, strInfo);
            return ret;
        }
        
        /// <summary>
        /// Returns an int from the control keyed only by user id.
        /// </summary>
        public virtual int GetLastScheme(string strUserId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLastScheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetLastScheme(strUserId);
            return ret;
        }
        
        /// <summary>
        /// Write counterpart of GetLastScheme. nScheme is forwarded after operatType and the user
        /// id.
        /// </summary>
        public virtual int SetLastScheme(int operatType, string strUserId, int nScheme)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetLastScheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetLastScheme(operatType, strUserId, nScheme);
            return ret;
        }
        
        /// <summary>
        /// Keyed only by user id, unlike GetPlaySchemeInfo, which also takes a player number.
        /// </summary>
        public virtual string GetPlaySchemeInfos(string strUserId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPlaySchemeInfos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetPlaySchemeInfos(strUserId);
            return ret;
        }
        
        /// <summary>
        /// Camera-id lookup whose string result is returned unchanged.
        /// </summary>
        public virtual string GetCameraBasicInfo(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCameraBasicInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetCameraBasicInfo(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// Same shape as GetCameraBasicInfo, calling a different control method.
        /// </summary>
        public virtual string GetCameraVSSInfo(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCameraVSSInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetCameraVSSInfo(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// String form of the device list. GetDeviceList below returns the same subject through an
        /// out byte and a length instead.
        /// </summary>
        public virtual string GetDeviceListXML()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceListXML", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetDeviceListXML();
            return ret;
        }
        
        /// <summary>
        /// Out-byte form, paired with the nDataLen value that the caller supplies.
        /// </summary>
        public virtual int GetDeviceList(out byte pstDeviceList, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetDeviceList(out pstDeviceList, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Keyed by master id and camera number, returning the control's string.
        /// </summary>
        public virtual string GetCameraByMaster(string strMasterId, int nCamera)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCameraByMaster", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetCameraByMaster(strMasterId, nCamera);
            return ret;
        }
        
        /// <summary>
        /// Both info arguments are ref rather than out, so the caller must assign each before the
        /// call even though the control may write them.
        /// </summary>
        public virtual int GetMasterDevice(string strDeviceId, ref byte bpBaseInfo, ref byte bpMasterInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMasterDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetMasterDevice(strDeviceId, ref bpBaseInfo, ref bpMasterInfo);
            return ret;
        }
        
        /// <summary>
        /// Adds nOperat ahead of GetMasterDevice's arguments. The two ref bytes are passed in the
        /// same order.
        /// </summary>
        public virtual int SetMasterDevice(int nOperat, string strDeviceId, ref byte bpBaseInfo, ref byte bpMasterInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMasterDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetMasterDevice(nOperat, strDeviceId, ref bpBaseInfo, ref bpMasterInfo);
            return ret;
        }
        
        /// <summary>
        /// Three ref bytes, each needing a value before the call, in the order base, camera,
        /// relation.
        /// </summary>
        public virtual int GetSlaveDevice(string strDeviceId, ref byte bpBaseInfo, ref byte bpCameraInfo, ref byte bpDevRelation)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSlaveDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetSlaveDevice(strDeviceId, ref bpBaseInfo, ref bpCameraInfo, ref bpDevRelation);
            return ret;
        }
        
        /// <summary>
        /// Write counterpart of GetSlaveDevice, with nOperat first and the same three ref bytes
        /// after the device id.
        /// </summary>
        public virtual int SetSlaveDevice(int nOperat, string strDeviceId, ref byte bpBaseInfo, ref byte bpCameraInfo, ref byte bpDevRelation)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSlaveDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetSlaveDevice(nOperat, strDeviceId, ref bpBaseInfo, ref bpCameraInfo, ref bpDevRelation);
            return ret;
        }
        
        /// <summary>
        /// Operation code plus a single ref byte.
        /// </summary>
        public virtual int SetDevRelatedUser(int nOperat, ref byte pInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDevRelatedUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetDevRelatedUser(nOperat, ref pInfo);
            return ret;
        }
        
        /// <summary>
        /// Filter-only query using the out byte and length pair.
        /// </summary>
        public virtual int GetDevRelatedUser(string strFilter, out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDevRelatedUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetDevRelatedUser(strFilter, out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Unlike the other list getters, pDataInfos is ref here, so C# requires the caller to
        /// assign it before calling.
        /// </summary>
        public virtual int GetDeviceGroupList(ref byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceGroupList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetDeviceGroupList(ref pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Operation code plus a ref byte, the same shape as SetDevRelatedUser.
        /// </summary>
        public virtual int SetDeviceGroup(int nOperat, ref byte bpInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDeviceGroup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetDeviceGroup(nOperat, ref bpInfo);
            return ret;
        }
        
        /// <summary>
        /// Removes by domain, type and info string rather than through a ref byte, all forwarded as
        /// is.
        /// </summary>
        public virtual int DelDevRelatedUser(string strDomainId, int nType, string strInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DelDevRelatedUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.DelDevRelatedUser(strDomainId, nType, strInfo);
            return ret;
        }
        
        /// <summary>
        /// Parameterless call that returns only an int.
        /// </summary>
        public virtual int QueryDomainList()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryDomainList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryDomainList();
            return ret;
        }
        
        /// <summary>
        /// Same parameterless shape as QueryDomainList.
        /// </summary>
        public virtual int QueryDomainRelationList()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryDomainRelationList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryDomainRelationList();
            return ret;
        }
        
        /// <summary>
        /// Write call with an operation code and a ref byte.
        /// </summary>
        public virtual int SetDomainInfo(int nOperat, ref byte pInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDomainInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetDomainInfo(nOperat, ref pInfo);
            return ret;
        }
        
        /// <summary>
        /// Keyed by domain id. pInfo is out and written by the control, with no length supplied.
        /// </summary>
        public virtual int QueryDomainInfo(string strDomainId, out byte pInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryDomainInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryDomainInfo(strDomainId, out pInfo);
            return ret;
        }
        
        /// <summary>
        /// Operation code, domain id and ref byte, following the same order as SetRecordScheme.
        /// </summary>
        public virtual int SetDevLocation(int nOperat, string strDomainId, ref byte pInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDevLocation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SetDevLocation(nOperat, strDomainId, ref pInfo);
            return ret;
        }
        
        /// <summary>
        /// Keyed by domain and device id, writing through the out byte with no length argument.
        /// </summary>
        public virtual int GetDevLocation(string strDomainId, string strDevId, out byte pInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDevLocation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.GetDevLocation(strDomainId, strDevId, out pInfo);
            return ret;
        }
        
        /// <summary>
        /// Filter-only query that returns an int.
        /// </summary>
        public virtual int QueryDeviceFile(string strFilter)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryDeviceFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryDeviceFile(strFilter);
            return ret;
        }
        
        /// <summary>
        /// Forwards type, camera id, remote URL and local path in that order.
        /// CancelDownloadDeviceFile takes the same first three values.
        /// </summary>
        public virtual int DownloadDeviceFile(int nType, string strCameraId, string strFileURL, string strLocalPath)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DownloadDeviceFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.DownloadDeviceFile(nType, strCameraId, strFileURL, strLocalPath);
            return ret;
        }
        
        /// <summary>
        /// Upload counterpart: type, camera id and a local file path.
        /// </summary>
        public virtual int UploadDeviceFile(int nType, string strCameraId, string strFilePath)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UploadDeviceFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.UploadDeviceFile(nType, strCameraId, strFilePath);
            return ret;
        }
        
        /// <summary>
        /// Matches DownloadDeviceFile's first three arguments, without the local path.
        /// </summary>
        public virtual int CancelDownloadDeviceFile(int nType, string strCameraId, string strFileURL)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CancelDownloadDeviceFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.CancelDownloadDeviceFile(nType, strCameraId, strFileURL);
            return ret;
        }
        
        /// <summary>
        /// Matches UploadDeviceFile's arguments exactly.
        /// </summary>
        public virtual int CancelUploadDeviceFile(int nType, string strCameraId, string strFilePath)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CancelUploadDeviceFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.CancelUploadDeviceFile(nType, strCameraId, strFilePath);
            return ret;
        }
        
        /// <summary>
        /// Returns a string. nRecvPort is an int, unlike LoginPlat's ushort port, so values outside
        /// 0–65535 are not stopped by the type and reach the control.
        /// </summary>
        public virtual string InviteDeviceMonitor(string strCameraId, int nResolution, int nRecvPort, int nPollNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InviteDeviceMonitor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.InviteDeviceMonitor(strCameraId, nResolution, nRecvPort, nPollNum);
            return ret;
        }
        
        /// <summary>
        /// Takes the camera id and resolution that were given to InviteDeviceMonitor. No port or
        /// poll number is passed.
        /// </summary>
        public virtual int StopDeviceMonitor(string strCameraId, int nResolution)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopDeviceMonitor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.StopDeviceMonitor(strCameraId, nResolution);
            return ret;
        }
        
        /// <summary>
        /// Takes a domain id and returns the control's string unchanged.
        /// </summary>
        public virtual string GetDeviceState(string sDomainId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceState", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.GetDeviceState(sDomainId);
            return ret;
        }
        
        /// <summary>
        /// Camera-id only. SendPTZCmd below adds a type and a command string.
        /// </summary>
        public virtual int InvitePTZControl(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InvitePTZControl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.InvitePTZControl(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// Command string and type are forwarded as given. The wrapper does not parse them.
        /// </summary>
        public virtual int SendPTZCmd(string strCameraId, int nType, string strCmdInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SendPTZCmd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SendPTZCmd(strCameraId, nType, strCmdInfo);
            return ret;
        }
        
        /// <summary>
        /// Forwards an XML string for the camera as is. No XML checking happens here.
        /// </summary>
        public virtual int SendConfigReq(string strCameraId, string strXMLInfo)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SendConfigReq", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.SendConfigReq(strCameraId, strXMLInfo);
            return ret;
        }
        
        /// <summary>
        /// Camera-id only. StopTalk takes the same single argument.
        /// </summary>
        public virtual int RequestTalk(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RequestTalk", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.RequestTalk(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// listDeviceId is one string, not a collection, so any list must already be encoded in it
        /// by the caller. StopBroadcast takes only the VSS id.
        /// </summary>
        public virtual int RequestBroadcast(int nVSSId, string listDeviceId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RequestBroadcast", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.RequestBroadcast(nVSSId, listDeviceId);
            return ret;
        }
        
        /// <summary>
        /// Same single camera-id argument as RequestTalk.
        /// </summary>
        public virtual int StopTalk(string strCameraId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopTalk", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.StopTalk(strCameraId);
            return ret;
        }
        
        /// <summary>
        /// Takes only the VSS id, without the device list used by RequestBroadcast.
        /// </summary>
        public virtual int StopBroadcast(int nVSSId)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopBroadcast", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.StopBroadcast(nVSSId);
            return ret;
        }
        
        /// <summary>
        /// String form of the log query, with a page number. QueryLogData takes the same four
        /// leading arguments plus an out byte and a length.
        /// </summary>
        public virtual string QueryLogXML(int nCategory, string strDomainId, int nPage, string strFilter)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryLogXML", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string ret = this.ocx.QueryLogXML(nCategory, strDomainId, nPage, strFilter);
            return ret;
        }
        
        /// <summary>
        /// Buffer form of QueryLogXML: the same category, domain, page and filter, followed by the
        /// out byte and nDataLen.
        /// </summary>
        public virtual int QueryLogData(int nCategory, string strDomainId, int nPage, string strFilter, out byte pDataInfos, int nDataLen)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryLogData(nCategory, strDomainId, nPage, strFilter, out pDataInfos, nDataLen);
            return ret;
        }
        
        /// <summary>
        /// Same category, domain and filter keys as the log queries, without a page number.
        /// </summary>
        public virtual int DeleteLog(int nCategory, string strDomainId, string strFilter)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteLog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.DeleteLog(nCategory, strDomainId, strFilter);
            return ret;
        }
        
        /// <summary>
        /// Forwards five values in order: domain, operation type, object id, object name,
        /// description.
        /// </summary>
        public virtual int AddOpLog(string strDomainId, int nOperatType, string strObjectId, string strObjectName, string strDesc)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddOpLog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.AddOpLog(strDomainId, nOperatType, strObjectId, strObjectName, strDesc);
            return ret;
        }
        
        /// <summary>
        /// Camera id plus filter. Only the int comes back.
        /// </summary>
        public virtual int QueryRecord(string strCameraId, string strFilter)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.QueryRecord(strCameraId, strFilter);
            return ret;
        }
        
        /// <summary>
        /// Camera id, category, remote URL and local path. CancelDownloadRecord takes the first
        /// three.
        /// </summary>
        public virtual int DownloadRecord(string strCameraId, int nCategory, string strRecordUrl, string strLocalPath)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DownloadRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.DownloadRecord(strCameraId, nCategory, strRecordUrl, strLocalPath);
            return ret;
        }
        
        /// <summary>
        /// Takes the same camera, category and URL triple as CancelDownloadRecord.
        /// </summary>
        public virtual int DeleteRecord(string strCameraId, int nCategory, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.DeleteRecord(strCameraId, nCategory, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// Matches DownloadRecord's first three arguments.
        /// </summary>
        public virtual int CancelDownloadRecord(string strCameraId, int nCategory, string strRecordUrl)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CancelDownloadRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.CancelDownloadRecord(strCameraId, nCategory, strRecordUrl);
            return ret;
        }
        
        /// <summary>
        /// AxHost calls this to connect events. It uses ocx, so it depends on AttachInterfaces
        /// having set that field first.
        /// </summary>
        protected override void CreateSink()
        {
            // Any exception is swallowed, so a failed connection leaves the control usable for
            // method calls but no events ever reach the subscribers.
            try {
                // The multicaster is built with this control as its argument and is stored before
                // the cookie is created.
                this.eventMulticaster = new AxPlatInterActiveEventMulticaster(this);
                // Registers the multicaster at the control's connection point for
                // _IPlatInterActiveEvents. If ocx is null or the interface is not supported, this
                // throws and cookie stays null.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(PlatInterfaceLib._IPlatInterActiveEvents));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Called by AxHost to tear down the event connection made in CreateSink.
        /// </summary>
        protected override void DetachSink()
        {
            try {
                // If CreateSink failed, cookie is null. The resulting exception is caught below,
                // so detaching after a failed attach does nothing visible.
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// AxHost calls this once the ActiveX object exists. It is the only place in the class that
        /// assigns ocx.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try {
                // The cast fails if the object does not implement IPlatInterActive. The catch then
                // leaves ocx null, and every wrapper method throws InvalidActiveXStateException
                // from then on.
                this.ocx = ((PlatInterfaceLib.IPlatInterActive)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can fire the event. The sender and event
        /// arguments are passed through unchanged.
        /// </summary>
        internal void RaiseOnOnInterfaceXMLResp(object sender, _IPlatInterActiveEvents_OnInterfaceXMLRespEvent e)
        {
            // With no subscribers the delegate is null, and the response is dropped without error.
            if ((this.onInterfaceXMLResp != null))
            {
                this.onInterfaceXMLResp(sender, e);
            }
        }
        
        /// <summary>
        /// Same behaviour as RaiseOnOnInterfaceXMLResp, but for onInterfaceDataResp and its own
        /// event-argument type.
        /// </summary>
        internal void RaiseOnOnInterfaceDataResp(object sender, _IPlatInterActiveEvents_OnInterfaceDataRespEvent e)
        {
            if ((this.onInterfaceDataResp != null))
            {
                this.onInterfaceDataResp(sender, e);
            }
        }
    }
}
