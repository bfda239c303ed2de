/*
 * Delegate type, hidden from COM, for the parameterless OnChanged event.
 */
namespace wcl
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IwclAPIXEvents_OnChangedEventHandler();
}
