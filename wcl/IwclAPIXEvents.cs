/*
 * Lists the three parameterless callbacks, AfterLoad, AfterUnload and OnChanged, that the COM
 * object raises by DispId on any sink implementing this interface.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType((short) 2), Guid("32FF79B8-DA30-4AB7-8211-1688E48F67D3"), TypeLibType((short) 0x1000)]
    public interface IwclAPIXEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        void AfterLoad();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        void AfterUnload();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        void OnChanged();
    }
}
