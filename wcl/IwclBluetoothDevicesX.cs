/*
 * Edits a device collection through COM: Add takes a wclBluetoothDeviceX, Clear empties the
 * collection and Delete removes the entry at an int index.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("4F2118D5-FC6F-4ECD-9714-37DD207E0357"), TypeLibType((short) 0x1040)]
    public interface IwclBluetoothDevicesX
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothDeviceX Device);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        void Delete([In] int Index);
    }
}
