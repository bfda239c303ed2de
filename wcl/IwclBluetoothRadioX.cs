/*
 * Declares the COM interface for a local Bluetooth radio: getters for address, name, connectable
 * and discoverable state write into ref parameters, setters take the new value directly, and each
 * method returns an int result.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType((short) 0x1040), Guid("9700B1B9-D6CC-421D-92B9-02C43665582A"), ComImport]
    public interface IwclBluetoothRadioX
    {
        /// <summary>
        /// Address travels as a BSTR in both directions, like Name in GetName, so the string
        /// variable must be assigned before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        int GetAddress([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Address);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        int GetConnectable([In, Out] ref bool Connectable);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        int GetDiscoverable([In, Out] ref bool Discoverable);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcc)]
        int GetName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        int SetConnectable([In] bool Connectable);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xce)]
        int SetDiscoverable([In] bool Discoverable);
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall)]
        int SetName([In, MarshalAs(UnmanagedType.BStr)] string Name);
    }
}
