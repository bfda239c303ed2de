/*
 * Delegate type, hidden from COM, receiving the int error of OnConnect.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IwclClientXEvents_OnConnectEventHandler([In] int Error);
}
