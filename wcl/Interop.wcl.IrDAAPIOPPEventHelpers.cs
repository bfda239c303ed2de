/*
 * Bridges COM connection-point events from the wcl components to .NET delegates. Each sink helper
 * implements a COM event interface. When the COM source calls one of its methods, the helper
 * passes the arguments to the one delegate stored for that method, or does nothing if that slot is
 * empty. An event provider looks up a single connection point on the wrapped container the first
 * time a handler is added. For every handler it adds, it creates a fresh sink helper, advises it,
 * and keeps it in a list together with its cookie. Removing a handler unadvises the first helper
 * holding an equal delegate, and when the provider's last helper goes, it releases the connection
 * point so the next add looks it up again.
 */
namespace wcl
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// Receives calls from the COM side on the discovery event interface. ClassInterfaceType.None
    /// exposes only the implemented interface to COM, and FHidden marks the type hidden in the type
    /// library. The provider below sets exactly one delegate field on each instance it creates.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class IwclIrDADiscoveryXEvents_SinkHelper : IwclIrDADiscoveryXEvents
    {
        
        /// <summary>
        /// Cookie returned by IConnectionPoint.Advise for this helper. The provider passes it back
        /// to Unadvise to cut this one connection, and it stays zero until Advise fills it in.
        /// </summary>
        public int m_dwCookie;
        
        public IwclIrDADiscoveryXEvents_OnCompleteEventHandler m_OnCompleteDelegate;
        
        public IwclIrDADiscoveryXEvents_OnStartedEventHandler m_OnStartedDelegate;
        
        /// <summary>
        /// Called by the COM source when discovery completes; the devices collection goes unchanged
        /// to the stored handler.
        /// </summary>
        public void OnComplete(wclIrDADevicesX devices)
        {
            // Reads the field once into a local so the null test and the call use the same
            // delegate, even if the field is reassigned in between.
            IwclIrDADiscoveryXEvents_OnCompleteEventHandler eventDelegate = this.m_OnCompleteDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(devices);
            }
        }
        
        public void OnStarted()
        {
            IwclIrDADiscoveryXEvents_OnStartedEventHandler eventDelegate = this.m_OnStartedDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }

        /// <summary>
        /// Internal, so only this assembly creates helpers; every field starts empty and the
        /// provider fills them after Advise returns.
        /// </summary>
        internal IwclIrDADiscoveryXEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnCompleteDelegate = null;
            this.m_OnStartedDelegate = null;
        }
    }
    
    internal sealed partial class IwclIrDADiscoveryXEvents_EventProvider : IwclIrDADiscoveryXEvents_Event, IDisposable
    {
        
        /// <summary>
        /// COM object given to the constructor; it is queried for the connection point only on
        /// first use.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Sink helpers currently advised, shared by both events of this provider; it is null
        /// before the first add and again after the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not yet looked up or already released, and that null is what makes the next
        /// add call Init.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the event interface and starts an empty helper list;
        /// it is only reached under the lock while m_ConnectionPoint is null.
        /// </summary>
        private void Init()
        {
            IConnectionPoint connectionPoint = null;
            // GUID of the outgoing interface whose connection point is requested, given as the 16
            // bytes the Guid(byte[]) constructor takes.
            Guid eventsGuid = new Guid(new byte[] { 95, 67, 47, 199, 45, 82, 8, 64, 132, 163, 219, 52, 210, 21, 214, 42 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            // Init runs only when m_ConnectionPoint is null, and the list is also null at those
            // times, so replacing it never drops an advised helper.
            this.m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Each add advises a separate COM sink, so the source calls one helper per handler; adding
        /// the same delegate twice makes two connections and it fires twice.
        /// </summary>
        public event IwclIrDADiscoveryXEvents_OnCompleteEventHandler OnComplete
        {
            add
            {
                // Locks on the provider so adds and removes of both events see one consistent
                // connection point and list.
                lock (this)
                {
                    // Connects lazily on the first add, or again after the last handler was
                    // removed and the point released.
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    IwclIrDADiscoveryXEvents_SinkHelper sinkHelper = new IwclIrDADiscoveryXEvents_SinkHelper();
                    int cookie = 0;
                    // Advise hands the helper to the COM source and returns the cookie that
                    // identifies this connection for Unadvise. If it throws, the helper is never
                    // added to the list.
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    // Only the OnComplete slot is set, so this helper forwards OnComplete calls
                    // and ignores OnStarted ones.
                    sinkHelper.m_OnCompleteDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
            }
            // Removes one subscription: the first helper whose OnComplete delegate equals value. A
            // value never added, or a remove before any add, changes nothing.
            remove
            {
                lock (this)
                {
                    if ((this.m_aEventSinkHelpers == null))
                    {
                        return;
                    }
                    // Count is taken before removal; the loop exits right after RemoveAt, so the
                    // old bound is never used again.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IwclIrDADiscoveryXEvents_SinkHelper sinkHelper = (IwclIrDADiscoveryXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Helpers made for OnStarted have a null OnComplete field and are skipped.
                        // Delegate equality compares target and method, so a new delegate for the
                        // same method on the same object also matches.
                        if ((sinkHelper.m_OnCompleteDelegate != null) && sinkHelper.m_OnCompleteDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise with the stored cookie stops the source calling this
                            // helper.
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Count is the size before removal, so 1 means the list is now empty.
                            // With one OnComplete and one OnStarted handler, removing OnComplete
                            // sees 2 and keeps the connection; removing OnStarted afterwards sees
                            // 1 and releases it.
                            if ((count <= 1))
                            {
                                // Drops the wrapper's reference to the connection point; nulling
                                // both fields makes the next add run Init again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stops at the first match, so a delegate added twice needs two
                            // removes.
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same add and remove scheme as OnComplete, using the OnStarted slot of a fresh helper;
        /// both events share one helper list and one connection point.
        /// </summary>
        public event IwclIrDADiscoveryXEvents_OnStartedEventHandler OnStarted
        {
            add
            {
                lock (this)
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    IwclIrDADiscoveryXEvents_SinkHelper sinkHelper = new IwclIrDADiscoveryXEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnStartedDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
            }
            remove
            {
                lock (this)
                {
                    if ((this.m_aEventSinkHelpers == null))
                    {
                        return;
                    }
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IwclIrDADiscoveryXEvents_SinkHelper sinkHelper = (IwclIrDADiscoveryXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                        if ((sinkHelper.m_OnStartedDelegate != null) && sinkHelper.m_OnStartedDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count <= 1))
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
        /// Casts the argument to IConnectionPointContainer, so an object without that interface
        /// fails here. No COM call is made until the first handler is added.
        /// </summary>
        public IwclIrDADiscoveryXEvents_EventProvider(object connectionPointContainer)
        {
            this.m_ConnectionPointContainer = (IConnectionPointContainer)connectionPointContainer;
        }
        
        /// <summary>
        /// Runs the finalizer logic now, then tells the GC not to run it again for this object.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Sink for the API events: one helper per subscribed handler, each forwarding only the event
    /// whose delegate field its provider set.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class IwclAPIXEvents_SinkHelper : IwclAPIXEvents
    {
        
        /// <summary>
        /// Cookie from Advise, later handed back to Unadvise by the provider.
        /// </summary>
        public int m_dwCookie;
        
        public IwclAPIXEvents_AfterLoadEventHandler m_AfterLoadDelegate;
        
        public IwclAPIXEvents_AfterUnloadEventHandler m_AfterUnloadDelegate;
        
        public IwclAPIXEvents_OnChangedEventHandler m_OnChangedDelegate;
        
        /// <summary>
        /// Invoked by the COM source; if this helper has no AfterLoad delegate, the call does
        /// nothing.
        /// </summary>
        public void AfterLoad()
        {
            IwclAPIXEvents_AfterLoadEventHandler eventDelegate = this.m_AfterLoadDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        public void AfterUnload()
        {
            IwclAPIXEvents_AfterUnloadEventHandler eventDelegate = this.m_AfterUnloadDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        public void OnChanged()
        {
            IwclAPIXEvents_OnChangedEventHandler eventDelegate = this.m_OnChangedDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }

        /// <summary>
        /// Starts with no cookie and all three slots empty until the provider advises and fills
        /// one.
        /// </summary>
        internal IwclAPIXEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_AfterLoadDelegate = null;
            this.m_AfterUnloadDelegate = null;
            this.m_OnChangedDelegate = null;
        }
    }
    
    internal sealed partial class IwclAPIXEvents_EventProvider : IwclAPIXEvents_Event, IDisposable
    {
        
        private IConnectionPointContainer m_ConnectionPointContainer;
        
        private ArrayList m_aEventSinkHelpers;
        
        private IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Same lazy lookup as the discovery provider, but for the API event interface.
        /// </summary>
        private void Init()
        {
            IConnectionPoint connectionPoint = null;
            // The 16 bytes of the API outgoing interface's GUID in Guid(byte[]) order.
            Guid eventsGuid = new Guid(new byte[] { 184, 121, 255, 50, 48, 218, 183, 74, 130, 17, 22, 136, 228, 143, 103, 211 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Three events share one helper list and one connection point here, so the connection is
        /// released only when the last handler across AfterLoad, AfterUnload and OnChanged is
        /// removed.
        /// </summary>
        public event IwclAPIXEvents_AfterLoadEventHandler AfterLoad
        {
            add
            {
                lock (this)
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    IwclAPIXEvents_SinkHelper sinkHelper = new IwclAPIXEvents_SinkHelper();
                    int cookie = 0;
                    // If Advise throws, no cookie is kept and the helper never joins the list,
                    // though the connection point found by Init stays set.
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_AfterLoadDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
            }
            remove
            {
                lock (this)
                {
                    if ((this.m_aEventSinkHelpers == null))
                    {
                        return;
                    }
                    // Example: handlers on AfterLoad and OnChanged give a count of 2. Removing
                    // AfterLoad keeps the connection, and a later OnChanged remove sees 1 and
                    // releases it.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IwclAPIXEvents_SinkHelper sinkHelper = (IwclAPIXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                        if ((sinkHelper.m_AfterLoadDelegate != null) && sinkHelper.m_AfterLoadDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count <= 1))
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
        /// Subscribes through a new helper whose only filled slot is AfterUnload; removal matches
        /// on that slot alone.
        /// </summary>
        public event IwclAPIXEvents_AfterUnloadEventHandler AfterUnload
        {
            add
            {
                lock (this)
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    IwclAPIXEvents_SinkHelper sinkHelper = new IwclAPIXEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_AfterUnloadDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
            }
            remove
            {
                lock (this)
                {
                    if ((this.m_aEventSinkHelpers == null))
                    {
                        return;
                    }
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IwclAPIXEvents_SinkHelper sinkHelper = (IwclAPIXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                        if ((sinkHelper.m_AfterUnloadDelegate != null) && sinkHelper.m_AfterUnloadDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count <= 1))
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
        /// Same pattern for OnChanged, again sharing the provider's single list and cookie-based
        /// unadvise.
        /// </summary>
        public event IwclAPIXEvents_OnChangedEventHandler OnChanged
        {
            add
            {
                lock (this)
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    IwclAPIXEvents_SinkHelper sinkHelper = new IwclAPIXEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnChangedDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
            }
            remove
            {
                lock (this)
                {
                    if ((this.m_aEventSinkHelpers == null))
                    {
                        return;
                    }
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IwclAPIXEvents_SinkHelper sinkHelper = (IwclAPIXEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                        if ((sinkHelper.m_OnChangedDelegate != null) && sinkHelper.m_OnChangedDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count <= 1))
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
        /// Only stores the container; the connection point is found on the first add.
        /// </summary>
        public IwclAPIXEvents_EventProvider(object connectionPointContainer)
        {
            this.m_ConnectionPointContainer = (IConnectionPointContainer)connectionPointContainer;
        }
        
        /// <summary>
        /// Same disposal as the discovery provider: finalizer logic now, then finalization
        /// suppressed.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Sink helper for the OPP client events. It holds one delegate field per event method and
    /// forwards each COM call's arguments unchanged.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class IwclOPPClientXEvents_SinkHelper : IwclOPPClientXEvents
    {
        
        /// <summary>
        /// Cookie from Advise, kept so this one connection can be unadvised later.
        /// </summary>
        public int m_dwCookie;
        
        public IwclOPPClientXEvents_OnOBEXProgressEventHandler m_OnOBEXProgressDelegate;
        
        public IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler m_OnOBEXPutCompleteDelegate;
        
        public IwclOPPClientXEvents_OnOBEXDisconnectEventHandler m_OnOBEXDisconnectDelegate;
        
        public IwclOPPClientXEvents_OnOBEXConnectEventHandler m_OnOBEXConnectDelegate;
        
        public IwclOPPClientXEvents_OnConnectEventHandler m_OnConnectDelegate;
        
        public IwclOPPClientXEvents_OnDisconnectEventHandler m_OnDisconnectDelegate;
        
        public IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler m_OnOBEXGetCompleteDelegate;
        
        /// <summary>
        /// Forwards position and size as received, with no range check or scaling.
        /// </summary>
        public void OnOBEXProgress(int position, int size)
        {
            IwclOPPClientXEvents_OnOBEXProgressEventHandler eventDelegate = this.m_OnOBEXProgressDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(position, size);
            }
        }
        
        /// <summary>
        /// The error value is passed through as an int; nothing here interprets it.
        /// </summary>
        public void OnOBEXPutComplete(int error)
        {
            IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler eventDelegate = this.m_OnOBEXPutCompleteDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(error);
            }
        }
        
        public void OnOBEXDisconnect()
        {
            IwclOPPClientXEvents_OnOBEXDisconnectEventHandler eventDelegate = this.m_OnOBEXDisconnectDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        public void OnOBEXConnect(int error)
        {
            IwclOPPClientXEvents_OnOBEXConnectEventHandler eventDelegate = this.m_OnOBEXConnectDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(error);
            }
        }
        
        public void OnConnect(int error)
        {
            IwclOPPClientXEvents_OnConnectEventHandler eventDelegate = this.m_OnConnectDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(error);
            }
        }
        
        public void OnDisconnect()
        {
            IwclOPPClientXEvents_OnDisconnectEventHandler eventDelegate = this.m_OnDisconnectDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        /// <summary>
        /// The stream arrives as a plain object and is handed on untouched; any conversion is left
        /// to the handler.
        /// </summary>
        public void OnOBEXGetComplete(int error, object stream)
        {
            IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler eventDelegate = this.m_OnOBEXGetCompleteDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(error, stream);
            }
        }

        /// <summary>
        /// Starts with no cookie and no delegates, so an OPP client event whose slot stays empty is
        /// silently dropped.
        /// </summary>
        internal IwclOPPClientXEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnOBEXProgressDelegate = null;
            this.m_OnOBEXPutCompleteDelegate = null;
            this.m_OnOBEXDisconnectDelegate = null;
            this.m_OnOBEXConnectDelegate = null;
            this.m_OnConnectDelegate = null;
            this.m_OnDisconnectDelegate = null;
            this.m_OnOBEXGetCompleteDelegate = null;
        }
    }
}
