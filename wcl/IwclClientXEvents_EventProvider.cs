/*
 * Bridges .NET handlers to the COM connection point of a client object. Each added handler gets
 * its own IwclClientXEvents_SinkHelper, which is advised on the connection point and kept with its
 * cookie in a list; removing a handler finds that helper, unadvises it by cookie and drops it. The
 * connection point is looked up lazily on the first add and released once the last helper is
 * removed, so a later add looks it up anew. Every add and remove locks on the provider instance,
 * which serializes changes to the list.
 */
namespace wcl
{
    using System.Collections;
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    internal sealed partial class IwclClientXEvents_EventProvider : IwclClientXEvents_Event, IDisposable
    {
        /// <summary>
        /// Set by the constructor; Init looks up the connection point through it.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink helper per added handler; null before the first add and again after the last
        /// removal.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add and after the last removal; the add methods test it to decide
        /// whether Init must run.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called only from the add methods when no connection point is held, so it also replaces a
        /// list left null by the last removal.
        /// </summary>
        private void Init()
        {
            IConnectionPoint connectionPoint = null;
            // The events interface identifier is built here from 16 bytes on each call.
            Guid eventsGuid = new Guid(new byte[] { 0x7d, 0xc3, 0x12, 90, 0xbc, 0x4a, 50, 0x4a, 0xb3, 0x6f, 0xbc, 0x8d, 0xd3, 0x2b, 10, 0xd3 });
            // FindConnectionPoint hands the connection point back through an out parameter.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Each add creates a new sink carrying only this handler, so adding the same delegate
        /// twice makes two subscriptions with two cookies, each needing its own remove call.
        /// </summary>
        public void add_OnData(IwclClientXEvents_OnDataEventHandler newDelegate)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IwclClientXEvents_SinkHelper sinkHelper = new IwclClientXEvents_SinkHelper();
                int pdwCookie = 0;
                // Advise registers the sink with the COM object and returns the cookie that
                // Unadvise needs later.
                this.m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_OnDataDelegate = newDelegate;
                // The helper is listed only after Advise returns, so if Advise throws there is
                // nothing left to remove.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first helper whose OnData delegate equals oldDelegate; a delegate never
        /// added, or a call when no helper exists, does nothing.
        /// </summary>
        public void remove_OnData(IwclClientXEvents_OnDataEventHandler oldDelegate)
        {
            lock (this)
            {
                IwclClientXEvents_SinkHelper sinkHelper;
                if (this.m_aEventSinkHelpers != null)
                {
                    // count is read before the removal, so count <= 1 below means the helper just
                    // removed was the last. Example: with two helpers, removing one sees count 2
                    // and keeps the connection point; removing the other sees count 1 and releases
                    // it.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        sinkHelper = (IwclClientXEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Each helper holds only one of the three delegates, so helpers made for
                        // OnConnect or OnDisconnect have a null OnData delegate and are skipped.
                        if ((sinkHelper.m_OnDataDelegate != null) && object.Equals(sinkHelper.m_OnDataDelegate, oldDelegate))
                        {
                            // The loop breaks right after this removal, so the shifted indexes are
                            // never read.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Releasing the connection point and nulling both fields returns
                                // the provider to its initial state, so the next add calls Init
                                // again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Only one matching helper is removed per call.
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_OnData, but the new helper carries the OnConnect delegate.
        /// </summary>
        public void add_OnConnect(IwclClientXEvents_OnConnectEventHandler newDelegate)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IwclClientXEvents_SinkHelper sinkHelper = new IwclClientXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_OnConnectDelegate = newDelegate;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Same matching and release rules as remove_OnData, applied to OnConnect delegates.
        /// </summary>
        public void remove_OnConnect(IwclClientXEvents_OnConnectEventHandler oldDelegate)
        {
            lock (this)
            {
                IwclClientXEvents_SinkHelper sinkHelper;
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        sinkHelper = (IwclClientXEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((sinkHelper.m_OnConnectDelegate != null) && object.Equals(sinkHelper.m_OnConnectDelegate, oldDelegate))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_OnData, but the new helper carries the OnDisconnect delegate.
        /// </summary>
        public void add_OnDisconnect(IwclClientXEvents_OnDisconnectEventHandler newDelegate)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IwclClientXEvents_SinkHelper sinkHelper = new IwclClientXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_OnDisconnectDelegate = newDelegate;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Same matching and release rules as remove_OnData, applied to OnDisconnect delegates.
        /// </summary>
        public void remove_OnDisconnect(IwclClientXEvents_OnDisconnectEventHandler oldDelegate)
        {
            lock (this)
            {
                IwclClientXEvents_SinkHelper sinkHelper;
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        sinkHelper = (IwclClientXEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((sinkHelper.m_OnDisconnectDelegate != null) && object.Equals(sinkHelper.m_OnDisconnectDelegate, oldDelegate))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// A value that does not implement IConnectionPointContainer makes this cast throw
        /// InvalidCastException, before any handler is added.
        /// </summary>
        public IwclClientXEvents_EventProvider(object connectionPointContainer)
        {
            this.m_ConnectionPointContainer = (IConnectionPointContainer) connectionPointContainer;
        }

        /// <summary>
        /// Runs the Finalize cleanup directly, then GC.SuppressFinalize keeps the garbage collector
        /// from running it a second time.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
