/*
 * Declares the dispinterface on which serial monitoring reports its start and stop and each device
 * found or lost. Found and lost devices arrive as COM interface pointers. One delegate per event
 * copies the sink's parameters, so handlers receive the same device object the source passes.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// InterfaceType(2) routes calls through IDispatch by DispId, and TypeLibType 0x1000 marks the
    /// type dispatchable only.
    /// </summary>
    [ComImport, Guid("9BCC2916-6E7A-4C6D-A5C3-0737B13D4FA1"), InterfaceType(2), TypeLibType(0x1000)]
    public interface IwclSerialDiscoveryXEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        void OnStarted();
        [DispId(0xca)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnStopped();
        /// <summary>
        /// OnDeviceFound and OnDeviceLost take the same type, so a handler receives one kind of
        /// device object for both.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        void OnDeviceFound([In, MarshalAs(UnmanagedType.Interface)] wclSerialDeviceX Device);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcc)]
        void OnDeviceLost([In, MarshalAs(UnmanagedType.Interface)] wclSerialDeviceX Device);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of exported type libraries.
    /// </summary>
    [ComVisible(false)]
    public delegate void IwclSerialDiscoveryXEvents_OnDeviceFoundEventHandler([In, MarshalAs(UnmanagedType.Interface)] wclSerialDeviceX Device);

    [ComVisible(false)]
    public delegate void IwclSerialDiscoveryXEvents_OnDeviceLostEventHandler([In, MarshalAs(UnmanagedType.Interface)] wclSerialDeviceX Device);

    [ComVisible(false)]
    public delegate void IwclSerialDiscoveryXEvents_OnStartedEventHandler();

    [ComVisible(false)]
    public delegate void IwclSerialDiscoveryXEvents_OnStoppedEventHandler();
}
