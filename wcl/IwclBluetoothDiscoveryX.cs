/*
 * Declares discovery over COM: EnumRadios fills a radios collection through a ref parameter,
 * Discovery runs with one radio and a timeout, and Terminate stops it.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("B47A1015-088B-4940-972E-AD4D9D555506"), TypeLibType((short) 0x1040)]
    public interface IwclBluetoothDiscoveryX
    {
        /// <summary>
        /// Timeout is a byte, so it can be at most 255.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        int Discovery([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio, [In] byte Timeout);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        int EnumRadios([In, Out, MarshalAs(UnmanagedType.Interface)] ref wclBluetoothRadiosX Radios);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        int Terminate();
    }
}
