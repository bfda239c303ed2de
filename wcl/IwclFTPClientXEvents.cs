/*
 * Declares the COM event sink for an OBEX file client and one delegate type per event. The sink
 * covers progress, completion of put, get, delete, directory listing, make-directory and set-path,
 * and connect and disconnect of both the connection and the OBEX session. The COM source calls
 * each sink method through IDispatch, choosing it by DispId. Each delegate copies its sink
 * method's parameters and marshaling, so a handler built on a delegate gets the same arguments the
 * source sends.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// InterfaceType(2) makes this a pure dispinterface, so calls go through IDispatch::Invoke by
    /// DispId, not by vtable slot. Only the Guid and the DispIds must match the type library, and
    /// the member order here carries no meaning.
    /// </summary>
    [ComImport]
    [Guid("B58D583E-24CD-451B-9B31-4BCEF66169FA")]
    [TypeLibType(4096)]
    [InterfaceType(2)]
    public interface IwclFTPClientXEvents
    {
        /// <summary>
        /// InternalCall lets the runtime supply every body. The DispIds 201 through 211 are what
        /// the source passes to Invoke, so renumbering one leaves that event with no receiver.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void OnOBEXProgress([In] int Position, [In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        void OnOBEXPutComplete([In] int Error);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        void OnOBEXDisconnect();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        void OnOBEXConnect([In] int Error);
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnConnect([In] int Error);
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDisconnect();
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnOBEXDeleteComplete([In] int Error);
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnOBEXDirComplete([In, MarshalAs(UnmanagedType.Interface)] wclFileSystemObjectsX Objects, [In] int Error);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        void OnOBEXGetComplete([In] int Error, [In, MarshalAs(UnmanagedType.Struct)] object Stream);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        void OnOBEXMakeDirComplete([In] int Error);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnOBEXSetPathComplete([In] int Error);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegate types out of any type library exported from this
    /// assembly.
    /// </summary>
    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnConnectEventHandler([In] int Error);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnDisconnectEventHandler();

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXConnectEventHandler([In] int Error);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXDeleteCompleteEventHandler([In] int Error);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXDirCompleteEventHandler([In, MarshalAs(UnmanagedType.Interface)] wclFileSystemObjectsX Objects, [In] int Error);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXDisconnectEventHandler();

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXGetCompleteEventHandler([In] int Error, [In, MarshalAs(UnmanagedType.Struct)] object Stream);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXMakeDirCompleteEventHandler([In] int Error);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXProgressEventHandler([In] int Position, [In] int Size);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXPutCompleteEventHandler([In] int Error);

    [ComVisible(false)]
    public delegate void IwclFTPClientXEvents_OnOBEXSetPathCompleteEventHandler([In] int Error);
}
