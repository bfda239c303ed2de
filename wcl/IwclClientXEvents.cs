/*
 * Outgoing event interface for a client: the COM object calls OnData with a Buffer marshaled from
 * a VARIANT into an object, OnConnect with an int error, and OnDisconnect with no arguments.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("5A12C37D-4ABC-4A32-B36F-BC8DD32B0AD3"), TypeLibType((short) 0x1000), InterfaceType((short) 2), ComImport]
    public interface IwclClientXEvents
    {
        [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall)]
        void OnData([In, MarshalAs(UnmanagedType.Struct)] object Buffer);
        [DispId(0xca), MethodImpl(MethodImplOptions.InternalCall)]
        void OnConnect([In] int Error);
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        void OnDisconnect();
    }
}
