/*
 * Declares the dual COM interface that edits a list of Wi-Fi BSS entries: append one, empty the
 * list, or remove one by position.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, TypeLibType(0x1040), Guid("17265C4E-25C4-465D-9932-E38B9889CADB")]
    public interface IwclWiFiBssListX
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] wclWiFiBssX Bss);
        [DispId(0xca), MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        /// <summary>
        /// Delete takes only an int position, so callers must track where each entry sits.
        /// </summary>
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In] int Index);
    }
}
