/*
 * Declares the managed event interfaces for the library's COM objects: one empty outgoing
 * interface for the virtual COM port, plus one event interface per event source. Each event
 * interface is tied by ComEventInterface to a source interface and a provider type, so adding or
 * removing a handler is carried out by that provider rather than by a field. These declarations
 * hold no state and need no call order.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The virtual COM port's outgoing interface; the project handles none of its events, but its
    /// provider looks up this interface's connection point.
    /// </summary>
    [ComImport, Guid("A48CDD7E-6010-44E2-9BBD-9AD5BBB0C27C"), InterfaceType((short) 2), TypeLibType((short) 0x1000)]
    public interface IwclVirtualCOMPortXEvents
    {
    }
    
    /// <summary>
    /// Managed view of each outgoing interface: adding a handler to one of these events goes to
    /// the named event provider, which advises a sink on the object's connection point.
    /// </summary>
    [ComEventInterface(typeof(IwclAPIXEvents), typeof(IwclAPIXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclAPIXEvents_Event
    {
        /// <summary>
        /// These three events share the provider's single helper list, so its connection point
        /// stays open until the handlers of all three have been removed.
        /// </summary>
        event IwclAPIXEvents_AfterLoadEventHandler AfterLoad;
        event IwclAPIXEvents_AfterUnloadEventHandler AfterUnload;
        event IwclAPIXEvents_OnChangedEventHandler OnChanged;
    }
    
    /// <summary>
    /// TypeLibType 16 is TypeLibTypeFlags.FHidden, and ComVisible(false) keeps this managed-only
    /// interface out of COM exports; every event interface here carries both.
    /// </summary>
    [ComEventInterface(typeof(IwclBluetoothDiscoveryXEvents), typeof(IwclBluetoothDiscoveryXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclBluetoothDiscoveryXEvents_Event
    {
        /// <summary>
        /// Completion is listed before start here, but the order of event declarations sets no
        /// order of calls.
        /// </summary>
        event IwclBluetoothDiscoveryXEvents_OnDiscoveryCompleteEventHandler OnDiscoveryComplete;
        event IwclBluetoothDiscoveryXEvents_OnDiscoveryStartedEventHandler OnDiscoveryStarted;
    }
    
    /// <summary>
    /// Data, connect and disconnect handlers are routed through the client's provider like those of
    /// any other event interface here.
    /// </summary>
    [ComEventInterface(typeof(IwclClientXEvents), typeof(IwclClientXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclClientXEvents_Event
    {
        event IwclClientXEvents_OnDataEventHandler OnData;
        event IwclClientXEvents_OnConnectEventHandler OnConnect;
        event IwclClientXEvents_OnDisconnectEventHandler OnDisconnect;
    }
    
    [ComEventInterface(typeof(IwclFTPClientXEvents), typeof(IwclFTPClientXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclFTPClientXEvents_Event
    {
        /// <summary>
        /// The FTP client declares the same connect, progress, put and get events as the push
        /// client, and adds delete, directory, make-directory and set-path completions.
        /// </summary>
        event IwclFTPClientXEvents_OnOBEXProgressEventHandler OnOBEXProgress;
        event IwclFTPClientXEvents_OnOBEXPutCompleteEventHandler OnOBEXPutComplete;
        event IwclFTPClientXEvents_OnOBEXDisconnectEventHandler OnOBEXDisconnect;
        event IwclFTPClientXEvents_OnOBEXConnectEventHandler OnOBEXConnect;
        event IwclFTPClientXEvents_OnConnectEventHandler OnConnect;
        event IwclFTPClientXEvents_OnDisconnectEventHandler OnDisconnect;
        event IwclFTPClientXEvents_OnOBEXDeleteCompleteEventHandler OnOBEXDeleteComplete;
        event IwclFTPClientXEvents_OnOBEXDirCompleteEventHandler OnOBEXDirComplete;
        event IwclFTPClientXEvents_OnOBEXGetCompleteEventHandler OnOBEXGetComplete;
        event IwclFTPClientXEvents_OnOBEXMakeDirCompleteEventHandler OnOBEXMakeDirComplete;
        event IwclFTPClientXEvents_OnOBEXSetPathCompleteEventHandler OnOBEXSetPathComplete;
    }
    
    /// <summary>
    /// Its provider advises a separate sink for each added handler, and OnComplete and OnStarted
    /// share one helper list and one connection point.
    /// </summary>
    [ComEventInterface(typeof(IwclIrDADiscoveryXEvents), typeof(IwclIrDADiscoveryXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclIrDADiscoveryXEvents_Event
    {
        /// <summary>
        /// The sink forwards the devices argument exactly as the source delivers it.
        /// </summary>
        event IwclIrDADiscoveryXEvents_OnCompleteEventHandler OnComplete;
        event IwclIrDADiscoveryXEvents_OnStartedEventHandler OnStarted;
    }
    
    [ComEventInterface(typeof(IwclOPPClientXEvents), typeof(IwclOPPClientXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclOPPClientXEvents_Event
    {
        /// <summary>
        /// The sink passes position and size through unchanged, so any meaning comes from the COM
        /// source.
        /// </summary>
        event IwclOPPClientXEvents_OnOBEXProgressEventHandler OnOBEXProgress;
        event IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler OnOBEXPutComplete;
        event IwclOPPClientXEvents_OnOBEXDisconnectEventHandler OnOBEXDisconnect;
        event IwclOPPClientXEvents_OnOBEXConnectEventHandler OnOBEXConnect;
        event IwclOPPClientXEvents_OnConnectEventHandler OnConnect;
        event IwclOPPClientXEvents_OnDisconnectEventHandler OnDisconnect;
        /// <summary>
        /// The stream arrives as a plain object and is passed on without any cast.
        /// </summary>
        event IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler OnOBEXGetComplete;
    }
    
    [ComEventInterface(typeof(IwclSerialDiscoveryXEvents), typeof(IwclSerialDiscoveryXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclSerialDiscoveryXEvents_Event
    {
        event IwclSerialDiscoveryXEvents_OnStartedEventHandler OnStarted;
        event IwclSerialDiscoveryXEvents_OnStoppedEventHandler OnStopped;
        event IwclSerialDiscoveryXEvents_OnDeviceFoundEventHandler OnDeviceFound;
        event IwclSerialDiscoveryXEvents_OnDeviceLostEventHandler OnDeviceLost;
    }
    
    /// <summary>
    /// No events are declared, so this interface offers no add or remove accessor that could reach
    /// its provider.
    /// </summary>
    [ComEventInterface(typeof(IwclVirtualCOMPortXEvents), typeof(IwclVirtualCOMPortXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclVirtualCOMPortXEvents_Event
    {
    }
    
    /// <summary>
    /// The Wi-Fi manager's open, close, connect and disconnect events follow the same provider
    /// routing.
    /// </summary>
    [ComEventInterface(typeof(IwclWiFiManagerXEvents), typeof(IwclWiFiManagerXEvents_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface IwclWiFiManagerXEvents_Event
    {
        event IwclWiFiManagerXEvents_OnClosedEventHandler OnClosed;
        event IwclWiFiManagerXEvents_OnOpenedEventHandler OnOpened;
        event IwclWiFiManagerXEvents_OnConnectedEventHandler OnConnected;
        event IwclWiFiManagerXEvents_OnDisconnectedEventHandler OnDisconnected;
    }
}
