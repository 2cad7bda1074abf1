/*
 * Lets .NET delegates receive two kinds of callbacks from a COM object through its connection
 * point. The constructor keeps the object as a connection-point container. The first add looks up
 * the connection point and creates the list of sink helpers. Each add advises a new helper that
 * carries one delegate and its cookie. Each remove finds the first helper holding an equal
 * delegate and unadvises it. If that helper was the only one, it also releases the connection
 * point and clears the list, so the next add looks the point up again.
 */
namespace PlatInterfaceLib
{

    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    internal sealed partial class _IPlatInterActiveEvents_EventProvider : _IPlatInterActiveEvents_Event, IDisposable
    {
        /// <summary>
        /// Assigned once, by the constructor.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per add call, in the order they were added. It is null before the
        /// first add and again after the last helper is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means the point has not been looked up yet or has been released. The add methods
        /// test it to decide whether Init must run.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        private void Init()
        {
            Guid iid = new Guid("3CBB2702-C936-4ED4-9E9B-D955F02F7E4F");
            // If the container has no point for this interface id, the COM error surfaces as an
            // exception and the list is not created.
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new ArrayList();
        }
        public void add_OnInterfaceXMLResp(_IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler handler)
        {
            // Locking the instance lets adds, removes and Finalize change the list and the
            // connection point together.
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IPlatInterActiveEvents_SinkHelper sinkHelper = new _IPlatInterActiveEvents_SinkHelper();
                int cookie;
                // Advise registers the helper with the COM source and returns the cookie that
                // Unadvise needs later. If Advise throws, the helper is never added to the list.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Only the XML-response field is assigned on this helper, and
                // remove_OnInterfaceXMLResp matches on that field.
                sinkHelper.m_OnInterfaceXMLRespDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        public void remove_OnInterfaceXMLResp(_IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler handler)
        {
            lock (this)
            {
                // A null list means nothing has been added since construction or since the last
                // full release, so there is nothing to remove.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Example: with two helpers where index 1 matches, that helper is removed and
                    // count is 2, so the loop breaks and the connection point is kept.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _IPlatInterActiveEvents_SinkHelper sinkHelper = (_IPlatInterActiveEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Delegate Equals compares target and method, so a new delegate for
                            // the same method and object still matches. Only the first match is
                            // removed, so a handler added twice needs two removes.
                            if ((sinkHelper.m_OnInterfaceXMLRespDelegate != null) && sinkHelper.m_OnInterfaceXMLRespDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Example: with one helper, count is 1. Removing it releases the
                                // connection point and nulls both fields, so the next add calls
                                // Init again.
                                if (count > 1)
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
        }
        public void add_OnInterfaceDataResp(_IPlatInterActiveEvents_OnInterfaceDataRespEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IPlatInterActiveEvents_SinkHelper sinkHelper = new _IPlatInterActiveEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Both event kinds share one list and one connection point. This helper carries
                // only the data-response delegate.
                sinkHelper.m_OnInterfaceDataRespDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        public void remove_OnInterfaceDataResp(_IPlatInterActiveEvents_OnInterfaceDataRespEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _IPlatInterActiveEvents_SinkHelper sinkHelper = (_IPlatInterActiveEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Only helpers created by add_OnInterfaceDataResp can match, because
                            // only they have this field set.
                            if ((sinkHelper.m_OnInterfaceDataRespDelegate != null) && sinkHelper.m_OnInterfaceDataRespDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count > 1)
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
        }
        /// <summary>
        /// The interface's events are joined to the add_ and remove_ methods above, which do the
        /// work.
        /// </summary>
        event _IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler _IPlatInterActiveEvents_Event.OnInterfaceXMLResp
        {
            add { this.add_OnInterfaceXMLResp(value); }
            remove { this.remove_OnInterfaceXMLResp(value); }
        }
        event _IPlatInterActiveEvents_OnInterfaceDataRespEventHandler _IPlatInterActiveEvents_Event.OnInterfaceDataResp
        {
            add { this.add_OnInterfaceDataResp(value); }
            remove { this.remove_OnInterfaceDataResp(value); }
        }
        /// <summary>
        /// No connection point is looked up here. That waits for the first handler to be added.
        /// </summary>
        public _IPlatInterActiveEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer)container;
        }
        public void Dispose()
        {
            // Runs the same teardown as finalization, then tells the garbage collector not to
            // finalize this object again.
            Finalize();
            GC.SuppressFinalize(this);
        }
        /// <summary>
        /// Unadvises every sink still connected and releases the connection point. A failure
        /// here is swallowed, so that Dispose never throws.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                try
                {
                    if (this.m_ConnectionPoint != null)
                    {
                        // Each helper still in the list is unadvised by its own cookie before the
                        // point is released.
                        foreach (_IPlatInterActiveEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                        {
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        }
                        Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    }
                }
                catch (Exception)
                {
                }
            }
        }
    }
}
