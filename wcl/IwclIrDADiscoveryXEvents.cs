/*
 * Declares the dispinterface through which an IrDA search reports its start and, at its end, hands
 * over a device collection. One delegate per event matches the sink signatures.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, TypeLibType(0x1000), Guid("C72F435F-522D-4008-84A3-DB34D215D62A"), InterfaceType(2)]
    public interface IwclIrDADiscoveryXEvents
    {
        /// <summary>
        /// Devices is the only argument, and no separate error code comes with it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        void OnComplete([In, MarshalAs(UnmanagedType.Interface)] wclIrDADevicesX Devices);
        [DispId(0xca)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnStarted();
    }

    /// <summary>
    /// ComVisible(false) keeps the delegate out of exported type libraries, and its parameters copy
    /// the sink's.
    /// </summary>
    [ComVisible(false)]
    public delegate void IwclIrDADiscoveryXEvents_OnCompleteEventHandler([In, MarshalAs(UnmanagedType.Interface)] wclIrDADevicesX Devices);

    [ComVisible(false)]
    public delegate void IwclIrDADiscoveryXEvents_OnStartedEventHandler();
}
