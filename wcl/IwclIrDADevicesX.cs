/*
 * Declares the dual COM interface that edits a collection of IrDA devices: append one, empty the
 * collection, or remove one by position.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("3DA96908-78A6-44F4-80DA-96D58410C900"), TypeLibType(0x1040)]
    public interface IwclIrDADevicesX
    {
        /// <summary>
        /// Device travels as a COM interface pointer.
        /// </summary>
        [DispId(0xc9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] wclIrDADeviceX Device);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        void Delete([In] int Index);
    }
}
