/*
 * Declares the dual COM interface that edits a collection of serial devices: append one, empty the
 * collection, or remove one by position.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("C39EF003-159E-4A64-A182-4E1A7BF2550D"), TypeLibType(0x1040)]
    public interface IwclSerialDevicesX
    {
        /// <summary>
        /// Device is marshaled as a COM interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] wclSerialDeviceX Device);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        void Delete([In] int Index);
    }
}
