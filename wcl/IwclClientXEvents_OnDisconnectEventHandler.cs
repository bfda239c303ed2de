/*
 * Delegate type, hidden from COM, for the parameterless OnDisconnect event.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IwclClientXEvents_OnDisconnectEventHandler();
}
