/*
 * Delegate type, hidden from COM, receiving the Buffer of OnData.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IwclClientXEvents_OnDataEventHandler([In, MarshalAs(UnmanagedType.Struct)] object Buffer);
}
