/*
 * Declares the dual COM interface that starts and ends an IrDA device search.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("FAF46224-6B2C-4B92-AB50-960DCD0B502C"), TypeLibType(0x1040)]
    public interface IwclIrDADiscoveryX
    {
        /// <summary>
        /// Without PreserveSig the int is the method's retval, so a failing HRESULT still raises
        /// COMException.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        int Discovery();

        [DispId(0xca), MethodImpl(MethodImplOptions.InternalCall)]
        int Terminate();
    }
}
