/*
 * Declares the COM interface of a client with OBEX session calls: Connect, Disconnect,
 * OpenOBEXSession and CloseOBEXSession take no arguments; Put, Get, Delete, MakeDir and SetPath
 * name a remote object by string; and every method except Disconnect returns an int result.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 0x1040), Guid("7BF76BBB-60FF-4918-8F2B-80900B48CBBF")]
    public interface IwclFTPClientX
    {
        /// <summary>
        /// Stream is passed by ref as an Array, so a byte[] variable cannot be passed directly; it
        /// must be held in a variable typed as Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        int Put([In, MarshalAs(UnmanagedType.BStr)] string ObjectName, [In] ref Array Stream, [DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr), In] string MIME);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        int Terminate();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xce)]
        int CloseOBEXSession();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcf)]
        int OpenOBEXSession();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd0)]
        void Disconnect();
        [DispId(0xd8), MethodImpl(MethodImplOptions.InternalCall)]
        int Connect();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd9)]
        int Delete([In, MarshalAs(UnmanagedType.BStr)] string ObjectName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xda)]
        int Dir();
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall)]
        int Get([In, MarshalAs(UnmanagedType.BStr)] string ObjectName, [DefaultParameterValue(""), In, MarshalAs(UnmanagedType.BStr)] string MIME);
        /// <summary>
        /// This DispId is written in decimal; 220 is 0xdc, continuing the run from 0xd8 to 0xdd.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(220)]
        int MakeDir([In, MarshalAs(UnmanagedType.BStr)] string ObjectName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xdd)]
        int SetPath([In, MarshalAs(UnmanagedType.BStr)] string ObjectName);
    }
}
