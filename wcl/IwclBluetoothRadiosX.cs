/*
 * Edits a radio collection through COM: Add takes a wclBluetoothRadioX, Clear empties the
 * collection and Delete removes the entry at an int index.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType((short) 0x1040), ComImport, Guid("0991ADA2-9EF9-492E-9671-9BD066B64705")]
    public interface IwclBluetoothRadiosX
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] wclBluetoothRadioX Radio);
        /// <summary>
        /// Clear uses DispId 0xcb, not 0xca, so late-bound calls reach it only with the number as
        /// declared.
        /// </summary>
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcc)]
        void Delete([In] int Index);
    }
}
