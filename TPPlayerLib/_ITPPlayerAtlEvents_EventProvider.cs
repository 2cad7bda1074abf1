/*
 * Connects a COM object's connection-point events to the .NET events OnMouseEvent and OnEvent. The
 * constructor only stores the container, and the first subscription runs Init to find the
 * connection point. Each add advises a new sink helper and keeps it in one shared list with its
 * cookie. Each remove unadvises the first helper holding an equal delegate, and removing the last
 * helper releases the connection point so a later add connects again. All accessors and Finalize
 * lock on this instance, and Dispose runs Finalize.
 */
namespace TPPlayerLib
{
    internal sealed partial class _ITPPlayerAtlEvents_EventProvider : _ITPPlayerAtlEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Set only by the constructor; Init asks it for the connection point, and the
        /// constructor's cast throws if the object is not a connection-point container.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink helper per subscription, for both events together; null before the first add
        /// and after the last remove.
        /// </summary>
        private global::System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// When null, nothing is connected, and the add accessors run Init first.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint = null;
        /// <summary>
        /// Builds the event interface ID from a 16-byte array, looks up its connection point and
        /// starts an empty helper list; it runs only inside an add accessor's lock.
        /// </summary>
        private void Init()
        {
            System.Guid iid = new System.Guid(new byte[] { 47, 162, 0, 190, 172, 109, 115, 66, 174, 134, 154, 171, 199, 0, 111, 136 });
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new global::System.Collections.ArrayList();
        }
        public event _ITPPlayerAtlEvents_OnMouseEventEventHandler OnMouseEvent
        {
            add
            {
                // Locking on this keeps add, remove and Finalize from interleaving, so Init never
                // runs twice at once and the list is never changed concurrently.
                global::System.Threading.Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    // Every add gets its own helper and cookie, so the same handler added twice
                    // makes two connections that are removed one at a time.
                    _ITPPlayerAtlEvents_SinkHelper helper = new _ITPPlayerAtlEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    // The cookie is kept so that remove and Finalize can pass it to Unadvise.
                    helper.m_dwCookie = cookie;
                    helper.m_OnMouseEventDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
                finally
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }

            remove
            {
                global::System.Threading.Monitor.Enter(this);
                try
                {
                    // Does nothing if no handler was ever added or the last one was already
                    // removed.
                    if (m_aEventSinkHelpers == null)
                        return;
                    // This is the size before removal; the loop stops right after RemoveAt, so the
                    // shifted indices are never read.
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        _ITPPlayerAtlEvents_SinkHelper sinkHelper = (_ITPPlayerAtlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Delegate equality compares target and method, so a new delegate for the
                        // same method also matches; only the first match is removed.
                        if (sinkHelper.m_OnMouseEventDelegate != null && sinkHelper.m_OnMouseEventDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: with one helper, count is 1, so after Unadvise the
                            // connection point is released and both fields become null, and the
                            // next add runs Init again; with three helpers, count is 3 and just
                            // that one connection ends.
                            if (count == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            else
                                break;
                        }
                    }
                }
                finally
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }
        /// <summary>
        /// Works like OnMouseEvent, sharing the same list and connection point, but it matches
        /// helpers by their OnEvent delegate.
        /// </summary>
        public event _ITPPlayerAtlEvents_OnEventEventHandler OnEvent
        {
            add
            {
                global::System.Threading.Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _ITPPlayerAtlEvents_SinkHelper helper = new _ITPPlayerAtlEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_OnEventDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
                finally
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }

            remove
            {
                global::System.Threading.Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers == null)
                        return;
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        _ITPPlayerAtlEvents_SinkHelper sinkHelper = (_ITPPlayerAtlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnEventDelegate != null && sinkHelper.m_OnEventDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            else
                                break;
                        }
                    }
                }
                finally
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }
        /// <summary>
        /// Nothing is connected here; the connection point is found on the first add.
        /// </summary>
        public _ITPPlayerAtlEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }
        public void Dispose()
        {
            // SuppressFinalize follows, since Finalize has already done the cleanup.
            Finalize();
            System.GC.SuppressFinalize(this);
        }
        /// <summary>
        /// Unadvises every sink still connected and releases the connection point. A failure
        /// here is swallowed, so that Dispose never throws.
        /// </summary>
        public void Finalize()
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                // Skipped when nothing is connected, for example after the last remove already
                // released the connection point.
                if (m_ConnectionPoint != null)
                {
                    foreach (_ITPPlayerAtlEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
    }
}
