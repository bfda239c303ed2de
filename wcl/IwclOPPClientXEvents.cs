/*
 * Declares the dispinterface on which the object-push client reports progress, put and get
 * completion, and connect and disconnect of both the connection and the OBEX session. One delegate
 * type per event copies each sink method's parameters and marshaling, so handlers receive the
 * source's arguments unchanged.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// InterfaceType(2) makes this a dispinterface, so dispatch goes by DispId and member order
    /// does not matter.
    /// </summary>
    [ComImport, TypeLibType(0x1000), Guid("7608F125-2390-4408-B86A-39D891032730"), InterfaceType(2)]
    public interface IwclOPPClientXEvents
    {
        /// <summary>
        /// The ids 0xc9 onward also occur in other event interfaces. Each dispinterface has its own
        /// id space, so only a change within this interface breaks binding.
        /// </summary>
        [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall)]
        void OnOBEXProgress([In] int Position, [In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        void OnOBEXPutComplete([In] int Error);
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        void OnOBEXDisconnect();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcc)]
        void OnOBEXConnect([In] int Error);
        [DispId(0xcd), MethodImpl(MethodImplOptions.InternalCall)]
        void OnConnect([In] int Error);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xce)]
        void OnDisconnect();
        /// <summary>
        /// Stream is a VARIANT on the wire and object here, so its concrete type must be checked
        /// before use.
        /// </summary>
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall)]
        void OnOBEXGetComplete([In] int Error, [In, MarshalAs(UnmanagedType.Struct)] object Stream);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of exported type libraries.
    /// </summary>
    [ComVisible(false)]
    public delegate void IwclOPPClientXEvents_OnConnectEventHandler([In] int Error);

    [ComVisible(false)]
    public delegate void IwclOPPClientXEvents_OnDisconnectEventHandler();

    [ComVisible(false)]
    public delegate void IwclOPPClientXEvents_OnOBEXConnectEventHandler([In] int Error);

    [ComVisible(false)]
    public delegate void IwclOPPClientXEvents_OnOBEXDisconnectEventHandler();

    [ComVisible(false)]
    public delegate void IwclOPPClientXEvents_OnOBEXGetCompleteEventHandler([In] int Error, [In, MarshalAs(UnmanagedType.Struct)] object Stream);

    [ComVisible(false)]
    public delegate void IwclOPPClientXEvents_OnOBEXProgressEventHandler([In] int Position, [In] int Size);

    [ComVisible(false)]
    public delegate void IwclOPPClientXEvents_OnOBEXPutCompleteEventHandler([In] int Error);
}
