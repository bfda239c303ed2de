/*
 * Declares the COM interface of a client connection: Connect and Disconnect open and close it, and
 * Write sends an Array, returning an int result.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("7A5A5FDB-91DF-4DF0-B505-CBAC00B390B9"), TypeLibType((short) 0x1040)]
    public interface IwclClientX
    {
        /// <summary>
        /// Buffer is passed by ref, so the caller needs a variable typed exactly as Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        int Write([In] ref Array Buffer);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        int Connect();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        void Disconnect();
    }
}
