/*
 * Delegate type, hidden from COM, receiving the radio of OnDiscoveryStarted.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IwclBluetoothDiscoveryXEvents_OnDiscoveryStartedEventHandler([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio);
}
