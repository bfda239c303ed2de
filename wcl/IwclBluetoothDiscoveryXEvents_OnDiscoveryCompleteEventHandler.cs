/*
 * Delegate type, hidden from COM, receiving the radio and device collection of
 * OnDiscoveryComplete.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IwclBluetoothDiscoveryXEvents_OnDiscoveryCompleteEventHandler([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, MarshalAs(UnmanagedType.Interface)] wclBluetoothDevicesX Devices);
}
