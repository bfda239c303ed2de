// Object.Finalize cannot be called from C#, so the providers whose Dispose calls Finalize()
// declare their own; those that reach it through reflection get a destructor instead.
#pragma warning disable 465
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;

    // Finalize (or the destructor) lets go of every sink: each is unadvised from the connection
    // point, which is then released, and the list is dropped, as after the last remove. A failing
    // COM call is swallowed, as a finalizer must not throw.
    internal sealed partial class IwclAPIXEvents_EventProvider
    {
        /// <summary>
        /// As an ordinary public method and not an override, this is not run by the garbage
        /// collector. It runs only when something calls it explicitly. A second call is harmless
        /// because it finds the connection point already null.
        /// </summary>
        public void Finalize()
        {
            // Locks on the provider itself, so two teardowns, or any other code that locks this
            // instance, cannot interleave with the sink list half-walked or the connection point
            // half-released.
            lock (this)
            {
                // Null means no connection point was ever obtained or an earlier teardown already
                // ran; either way there is nothing to unadvise or release, so the method returns
                // without touching the list.
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    // Each sink helper holds the cookie its connection point returned when the
                    // sink was advised; the foreach casts every entry to this provider's sink
                    // helper type.
                    foreach (IwclAPIXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        // The cookie identifies a single connection, so with three sinks advised,
                        // three Unadvise calls run in list order before the release.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // The release follows every unadvise because the connection point must still
                    // be live to accept Unadvise; once released it must not be used again, hence
                    // the field is cleared right after.
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                // Cleared outside the try: if the second of three Unadvise calls throws, the third
                // is skipped, yet the field still ends null and any later call returns at the
                // check above.
                this.m_ConnectionPoint = null;
                // Nulling the list together with the connection point keeps the two in step, so
                // after teardown neither a stale cookie nor a released COM reference remains
                // reachable.
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclBluetoothDiscoveryXEvents_EventProvider
    {
        /// <summary>
        /// Explicit interface implementation: a handler added or removed through
        /// IwclBluetoothDiscoveryXEvents_Event reaches add_OnDiscoveryComplete or
        /// remove_OnDiscoveryComplete, so subscription is handled by the provider's own methods.
        /// </summary>
        event IwclBluetoothDiscoveryXEvents_OnDiscoveryCompleteEventHandler IwclBluetoothDiscoveryXEvents_Event.OnDiscoveryComplete { add { this.add_OnDiscoveryComplete(value); } remove { this.remove_OnDiscoveryComplete(value); } }
        event IwclBluetoothDiscoveryXEvents_OnDiscoveryStartedEventHandler IwclBluetoothDiscoveryXEvents_Event.OnDiscoveryStarted { add { this.add_OnDiscoveryStarted(value); } remove { this.remove_OnDiscoveryStarted(value); } }
        
        /// <summary>
        /// A true destructor, so the runtime calls it on the finalizer thread when the provider is
        /// collected; if the teardown already ran by another route, the null check turns this run
        /// into a no-op.
        /// </summary>
        ~IwclBluetoothDiscoveryXEvents_EventProvider()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    // Nothing inside the loop adds or removes entries, so the enumeration stays
                    // valid while each Unadvise runs, and other code taking the same lock cannot
                    // change the list meanwhile.
                    foreach (IwclBluetoothDiscoveryXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclClientXEvents_EventProvider
    {
        /// <summary>
        /// The three client events each forward to the add_ and remove_ pair of the same name;
        /// removing a handler that was never added goes to remove_OnData just the same, so the
        /// outcome is decided there.
        /// </summary>
        event IwclClientXEvents_OnDataEventHandler IwclClientXEvents_Event.OnData { add { this.add_OnData(value); } remove { this.remove_OnData(value); } }
        event IwclClientXEvents_OnConnectEventHandler IwclClientXEvents_Event.OnConnect { add { this.add_OnConnect(value); } remove { this.remove_OnConnect(value); } }
        event IwclClientXEvents_OnDisconnectEventHandler IwclClientXEvents_Event.OnDisconnect { add { this.add_OnDisconnect(value); } remove { this.remove_OnDisconnect(value); } }
        
        /// <summary>
        /// Same teardown as the API provider's Finalize: it is run only when called, and afterwards
        /// no sink from the former list is advised any more.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    foreach (IwclClientXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // The release comes only after the loop finishes; an Unadvise that throws
                    // skips both the remaining sinks and this release, and the catch absorbs it.
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclFTPClientXEvents_EventProvider
    {
        /// <summary>
        /// Eleven events, each forwarding to its like-named add_ and remove_ method; OnConnect and
        /// OnDisconnect sit beside the OBEX connect and disconnect events and the OBEX operation
        /// completions.
        /// </summary>
        event IwclFTPClientXEvents_OnOBEXProgressEventHandler IwclFTPClientXEvents_Event.OnOBEXProgress { add { this.add_OnOBEXProgress(value); } remove { this.remove_OnOBEXProgress(value); } }
        event IwclFTPClientXEvents_OnOBEXPutCompleteEventHandler IwclFTPClientXEvents_Event.OnOBEXPutComplete { add { this.add_OnOBEXPutComplete(value); } remove { this.remove_OnOBEXPutComplete(value); } }
        event IwclFTPClientXEvents_OnOBEXDisconnectEventHandler IwclFTPClientXEvents_Event.OnOBEXDisconnect { add { this.add_OnOBEXDisconnect(value); } remove { this.remove_OnOBEXDisconnect(value); } }
        event IwclFTPClientXEvents_OnOBEXConnectEventHandler IwclFTPClientXEvents_Event.OnOBEXConnect { add { this.add_OnOBEXConnect(value); } remove { this.remove_OnOBEXConnect(value); } }
        event IwclFTPClientXEvents_OnConnectEventHandler IwclFTPClientXEvents_Event.OnConnect { add { this.add_OnConnect(value); } remove { this.remove_OnConnect(value); } }
        event IwclFTPClientXEvents_OnDisconnectEventHandler IwclFTPClientXEvents_Event.OnDisconnect { add { this.add_OnDisconnect(value); } remove { this.remove_OnDisconnect(value); } }
        event IwclFTPClientXEvents_OnOBEXDeleteCompleteEventHandler IwclFTPClientXEvents_Event.OnOBEXDeleteComplete { add { this.add_OnOBEXDeleteComplete(value); } remove { this.remove_OnOBEXDeleteComplete(value); } }
        event IwclFTPClientXEvents_OnOBEXDirCompleteEventHandler IwclFTPClientXEvents_Event.OnOBEXDirComplete { add { this.add_OnOBEXDirComplete(value); } remove { this.remove_OnOBEXDirComplete(value); } }
        event IwclFTPClientXEvents_OnOBEXGetCompleteEventHandler IwclFTPClientXEvents_Event.OnOBEXGetComplete { add { this.add_OnOBEXGetComplete(value); } remove { this.remove_OnOBEXGetComplete(value); } }
        event IwclFTPClientXEvents_OnOBEXMakeDirCompleteEventHandler IwclFTPClientXEvents_Event.OnOBEXMakeDirComplete { add { this.add_OnOBEXMakeDirComplete(value); } remove { this.remove_OnOBEXMakeDirComplete(value); } }
        event IwclFTPClientXEvents_OnOBEXSetPathCompleteEventHandler IwclFTPClientXEvents_Event.OnOBEXSetPathComplete { add { this.add_OnOBEXSetPathComplete(value); } remove { this.remove_OnOBEXSetPathComplete(value); } }
        
        /// <summary>
        /// Unlike the client provider, this one gets a destructor; each Unadvise it makes is a COM
        /// call made on the finalizer thread while this provider's lock is held.
        /// </summary>
        ~IwclFTPClientXEvents_EventProvider()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    foreach (IwclFTPClientXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclIrDADiscoveryXEvents_EventProvider
    {
        /// <summary>
        /// This part adds no event forwarders, only the teardown. As a plain method, it leaves the
        /// IrDA discovery sinks advised until something calls it.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    foreach (IwclIrDADiscoveryXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclOPPClientXEvents_EventProvider
    {
        /// <summary>
        /// Seven OPP events forwarded the same way as the FTP client's; the OPP set has no delete,
        /// directory, make-directory or set-path completion events.
        /// </summary>
        event IwclOPPClientXEvents_OnOBEXProgressEventHandler IwclOPPClientXEvents_Event.OnOBEXProgress { add { this.add_OnOBEXProgress(value); } remove { this.remove_OnOBEXProgress(value); } }
        event IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler IwclOPPClientXEvents_Event.OnOBEXPutComplete { add { this.add_OnOBEXPutComplete(value); } remove { this.remove_OnOBEXPutComplete(value); } }
        event IwclOPPClientXEvents_OnOBEXDisconnectEventHandler IwclOPPClientXEvents_Event.OnOBEXDisconnect { add { this.add_OnOBEXDisconnect(value); } remove { this.remove_OnOBEXDisconnect(value); } }
        event IwclOPPClientXEvents_OnOBEXConnectEventHandler IwclOPPClientXEvents_Event.OnOBEXConnect { add { this.add_OnOBEXConnect(value); } remove { this.remove_OnOBEXConnect(value); } }
        event IwclOPPClientXEvents_OnConnectEventHandler IwclOPPClientXEvents_Event.OnConnect { add { this.add_OnConnect(value); } remove { this.remove_OnConnect(value); } }
        event IwclOPPClientXEvents_OnDisconnectEventHandler IwclOPPClientXEvents_Event.OnDisconnect { add { this.add_OnDisconnect(value); } remove { this.remove_OnDisconnect(value); } }
        event IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler IwclOPPClientXEvents_Event.OnOBEXGetComplete { add { this.add_OnOBEXGetComplete(value); } remove { this.remove_OnOBEXGetComplete(value); } }
        
        /// <summary>
        /// Runs the same unadvise, release and clear sequence for the OPP client's sinks; a
        /// provider whose connection point is already null returns at once.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    foreach (IwclOPPClientXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclSerialDiscoveryXEvents_EventProvider
    {
        /// <summary>
        /// Four discovery events (started, stopped, device found and device lost) each route to
        /// their add_ and remove_ method.
        /// </summary>
        event IwclSerialDiscoveryXEvents_OnStartedEventHandler IwclSerialDiscoveryXEvents_Event.OnStarted { add { this.add_OnStarted(value); } remove { this.remove_OnStarted(value); } }
        event IwclSerialDiscoveryXEvents_OnStoppedEventHandler IwclSerialDiscoveryXEvents_Event.OnStopped { add { this.add_OnStopped(value); } remove { this.remove_OnStopped(value); } }
        event IwclSerialDiscoveryXEvents_OnDeviceFoundEventHandler IwclSerialDiscoveryXEvents_Event.OnDeviceFound { add { this.add_OnDeviceFound(value); } remove { this.remove_OnDeviceFound(value); } }
        event IwclSerialDiscoveryXEvents_OnDeviceLostEventHandler IwclSerialDiscoveryXEvents_Event.OnDeviceLost { add { this.add_OnDeviceLost(value); } remove { this.remove_OnDeviceLost(value); } }
        
        /// <summary>
        /// Tears down the serial discovery sinks; as with the others, the lock, the early return on
        /// null and the cleared fields make repeated calls safe to make.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    foreach (IwclSerialDiscoveryXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclVirtualCOMPortXEvents_EventProvider
    {
        /// <summary>
        /// The virtual COM port provider gains only this teardown here; its sinks stay advised
        /// until it is called.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    foreach (IwclVirtualCOMPortXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
    
    internal sealed partial class IwclWiFiManagerXEvents_EventProvider
    {
        /// <summary>
        /// Four WiFi manager events, opened, closed, connected and disconnected, forward to the
        /// matching add_ and remove_ methods.
        /// </summary>
        event IwclWiFiManagerXEvents_OnClosedEventHandler IwclWiFiManagerXEvents_Event.OnClosed { add { this.add_OnClosed(value); } remove { this.remove_OnClosed(value); } }
        event IwclWiFiManagerXEvents_OnOpenedEventHandler IwclWiFiManagerXEvents_Event.OnOpened { add { this.add_OnOpened(value); } remove { this.remove_OnOpened(value); } }
        event IwclWiFiManagerXEvents_OnConnectedEventHandler IwclWiFiManagerXEvents_Event.OnConnected { add { this.add_OnConnected(value); } remove { this.remove_OnConnected(value); } }
        event IwclWiFiManagerXEvents_OnDisconnectedEventHandler IwclWiFiManagerXEvents_Event.OnDisconnected { add { this.add_OnDisconnected(value); } remove { this.remove_OnDisconnected(value); } }
        
        /// <summary>
        /// Same explicit teardown for the WiFi manager sinks.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                try
                {
                    foreach (IwclWiFiManagerXEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // An exception here, after every Unadvise has succeeded, still leaves the
                    // fields cleared below, so the connection point is never released twice
                    // through this method.
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                this.m_ConnectionPoint = null;
                // The provider now holds no COM reference and no sinks, the state that the null
                // check at the top tests for.
                this.m_aEventSinkHelpers = null;
            }
        }
    }
}
