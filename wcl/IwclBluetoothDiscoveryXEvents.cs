/*
 * Outgoing event interface the COM object calls by DispId during discovery: OnDiscoveryStarted
 * names the radio, and OnDiscoveryComplete passes that radio together with a wclBluetoothDevicesX
 * collection.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType((short) 2), TypeLibType((short) 0x1000), Guid("79341AA7-E182-468D-A9CB-A5883D79E1B0")]
    public interface IwclBluetoothDiscoveryXEvents
    {
        /// <summary>
        /// Both arguments arrive as COM interface pointers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        void OnDiscoveryComplete([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, MarshalAs(UnmanagedType.Interface)] wclBluetoothDevicesX Devices);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        void OnDiscoveryStarted([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio);
    }
}
