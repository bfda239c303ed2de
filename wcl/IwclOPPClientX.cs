/*
 * Declares the dual COM interface of an OBEX object-push client. It opens and closes the
 * connection and the OBEX session, and sends or fetches named objects with an optional MIME type.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("E253F736-69BB-469B-95F3-4D988B73AE54"), TypeLibType(0x1040)]
    public interface IwclOPPClientX
    {
        /// <summary>
        /// ObjectName and MIME are marshaled as BSTRs. Stream is passed by reference, so the callee
        /// may hand back a different array. DefaultParameterValue lets callers omit MIME.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        int Put([In, MarshalAs(UnmanagedType.BStr)] string ObjectName, [In] ref Array Stream, [In, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] string MIME);
        /// <summary>
        /// These int results are the retval values; a failing HRESULT becomes COMException instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        int Terminate();
        /// <summary>
        /// The session and the connection have separate open and close calls.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall)]
        int CloseOBEXSession();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcf)]
        int OpenOBEXSession();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd0)]
        void Disconnect();
        [DispId(0xd8), MethodImpl(MethodImplOptions.InternalCall)]
        int Connect();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xd9)]
        int Get([In, MarshalAs(UnmanagedType.BStr)] string ObjectName, [In, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] string MIME);
    }
}
