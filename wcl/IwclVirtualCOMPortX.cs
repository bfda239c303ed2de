/*
 * Declares the dual COM interface that opens and closes a virtual COM port.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("86DC72A4-8F12-4793-8520-9FA2413656BC"), TypeLibType(0x1040)]
    public interface IwclVirtualCOMPortX
    {
        /// <summary>
        /// Open's int is the retval; a failing HRESULT raises COMException.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        int Open();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        void Close();
    }
}
