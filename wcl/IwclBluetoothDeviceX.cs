/*
 * Declares the COM interface for one remote Bluetooth device: every query or action except
 * DecodeCOD takes the local radio to use, returns an int result and hands data back through ref
 * parameters. The class-of-device value that GetClassOfDevice writes into COD can then be passed
 * to DecodeCOD to get a wclClassOfDeviceX object.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 0x1040), Guid("9D2B83FF-E377-4DB9-A20C-2E9DD40A0E77")]
    public interface IwclBluetoothDeviceX
    {
        /// <summary>
        /// COD is marshaled in and out, so the caller's variable must be assigned before the call
        /// and holds the new value after it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        int GetClassOfDevice([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out] ref int COD);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        int GetName([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        int GetPaired([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out] ref bool Paired);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcc)]
        int EnumServices([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, Out, MarshalAs(UnmanagedType.Interface)] ref wclBluetoothServicesX Services, [In, MarshalAs(UnmanagedType.BStr)] string UUID);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        int Pair([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In, MarshalAs(UnmanagedType.BStr)] string PIN);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xce)]
        int Unpair([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd1)]
        wclClassOfDeviceX DecodeCOD([In] int COD);
    }
}
