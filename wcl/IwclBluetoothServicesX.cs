/*
 * Edits a service collection through COM: Add takes a wclBluetoothServiceX, Clear empties the
 * collection and Delete removes the entry at an int index.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("B19A178F-B431-48C4-950B-E524FF49BF0C"), TypeLibType((short) 0x1040), ComImport]
    public interface IwclBluetoothServicesX
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothServiceX Service);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        void Clear();
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In] int Index);
    }
}
