/*
 * Implements the WiFi manager's .NET events on top of a COM connection point. Each add_ accessor
 * looks up the connection point on first use, creates a new sink helper, advises it to get a
 * cookie, stores the handler in that event's delegate field and keeps the helper in a list. Each
 * remove_ accessor finds the first helper whose field for that event equals the handler and
 * unadvises it by its cookie. When that helper was the last one, it also releases the connection
 * point and drops the list, so the next add starts over through Init. Every add and remove locks
 * on the instance, so the list and connection point change under one lock.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;

    internal sealed partial class IwclWiFiManagerXEvents_EventProvider : IwclWiFiManagerXEvents_Event, IDisposable
    {
        /// <summary>
        /// Subscribes one handler by giving it a sink helper of its own, with its own COM advise.
        /// </summary>
        public void add_OnClosed(IwclWiFiManagerXEvents_OnClosedEventHandler handler)
        {
            lock (this)
            {
                // The connection point is null both before the first add and after the last
                // remove, so Init runs again in either case.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IwclWiFiManagerXEvents_SinkHelper sinkHelper = new IwclWiFiManagerXEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the helper is never added, so the list holds only helpers that
                // have a cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnClosedDelegate = handler;
                // Adding the same handler twice creates two helpers with two cookies, so it is
                // called twice per event until it has been removed twice.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Unsubscribes by matching the handler against the OnClosed field of each helper; the
        /// other fields are not looked at.
        /// </summary>
        public void remove_OnClosed(IwclWiFiManagerXEvents_OnClosedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // The count is read before removal and serves both as the loop bound and as
                    // the last-helper test below.
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    // An empty list leaves the loop unentered, so removing from it does nothing.
                    if (0 < count)
                    {
                        while (true)
                        {
                            IwclWiFiManagerXEvents_SinkHelper helper = (IwclWiFiManagerXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                            // Delegate Equals compares target and method, so a different delegate
                            // instance for the same method still matches; helpers created for
                            // other events have a null field here and are skipped.
                            if ((helper.m_OnClosedDelegate != null) && helper.m_OnClosedDelegate.Equals(handler))
                            {
                                // Removal happens before Unadvise and the loop breaks right after,
                                // so the index shift caused by RemoveAt never affects the scan.
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // The count is from before removal. With a count of 1 the list is
                                // now empty and everything is released. With a count of 2 the
                                // other helper stays, along with the connection point.
                                if (count <= 1)
                                {
                                    // Releases this wrapper's hold on the COM connection point;
                                    // nulling the fields makes the next add call Init.
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                // Only the first matching helper is removed, so duplicate
                                // subscriptions need one remove each.
                                break;
                            }
                            i++;
                            // A handler that was never added reaches the end of the scan and
                            // nothing changes; no exception is raised.
                            if (i >= count)
                            {
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_OnClosed, but the handler goes into the OnOpened field.
        /// </summary>
        public void add_OnOpened(IwclWiFiManagerXEvents_OnOpenedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IwclWiFiManagerXEvents_SinkHelper sinkHelper = new IwclWiFiManagerXEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnOpenedDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Same matching and release rules as remove_OnClosed, but it compares only OnOpened
        /// fields.
        /// </summary>
        public void remove_OnOpened(IwclWiFiManagerXEvents_OnOpenedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        while (true)
                        {
                            IwclWiFiManagerXEvents_SinkHelper helper = (IwclWiFiManagerXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                            if ((helper.m_OnOpenedDelegate != null) && helper.m_OnOpenedDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            i++;
                            if (i >= count)
                            {
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_OnClosed, but for the OnConnected field.
        /// </summary>
        public void add_OnConnected(IwclWiFiManagerXEvents_OnConnectedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IwclWiFiManagerXEvents_SinkHelper sinkHelper = new IwclWiFiManagerXEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnConnectedDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Same matching and release rules as remove_OnClosed, but it compares only OnConnected
        /// fields.
        /// </summary>
        public void remove_OnConnected(IwclWiFiManagerXEvents_OnConnectedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        while (true)
                        {
                            IwclWiFiManagerXEvents_SinkHelper helper = (IwclWiFiManagerXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                            if ((helper.m_OnConnectedDelegate != null) && helper.m_OnConnectedDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            i++;
                            if (i >= count)
                            {
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_OnClosed, but for the OnDisconnected field.
        /// </summary>
        public void add_OnDisconnected(IwclWiFiManagerXEvents_OnDisconnectedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IwclWiFiManagerXEvents_SinkHelper sinkHelper = new IwclWiFiManagerXEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnDisconnectedDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Same matching and release rules as remove_OnClosed, but it compares only OnDisconnected
        /// fields; the last match releases the shared connection point even if other events were
        /// added through it earlier.
        /// </summary>
        public void remove_OnDisconnected(IwclWiFiManagerXEvents_OnDisconnectedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        while (true)
                        {
                            IwclWiFiManagerXEvents_SinkHelper helper = (IwclWiFiManagerXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                            if ((helper.m_OnDisconnectedDelegate != null) && helper.m_OnDisconnectedDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            i++;
                            if (i >= count)
                            {
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException if the container does not implement
        /// IConnectionPointContainer. No connection point is looked up until the first add.
        /// </summary>
        public IwclWiFiManagerXEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }

        /// <summary>
        /// Runs Finalize directly and then suppresses finalization, so the garbage collector does
        /// not run it a second time.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Runs only while the connection point is null. It replaces the helper list with a new
        /// empty one, which is safe because a null connection point means no helpers are advised.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // The Guid(byte[]) constructor reads the first three fields little-endian, so this
            // byte order differs from the usual string form of the same identifier.
            Guid eventsGuid = new Guid(new byte[] { 
                0x77, 0xfc, 9, 0x98, 0x87, 0xd0, 0xec, 0x41, 0x9b, 0x52, 190, 0xd5, 0xda, 0xd1, 0xfd, 0xec
             });
            // A failing HRESULT from the container is thrown as an exception before either field
            // is assigned, so a failed lookup leaves the provider uninitialized and the next add
            // tries again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// An untyped list, so entries are cast back to the sink helper type; it is null before the
        /// first add and after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Shared by all four events: one connection point serves every sink helper of this
        /// provider.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Set once in the constructor and kept for the provider's lifetime; Init queries it each
        /// time the connection point has to be re-created.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
    }
}
