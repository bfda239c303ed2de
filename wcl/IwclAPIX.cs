/*
 * Declares the COM interface that loads and unloads the library, checks a Bluetooth API or
 * transport, and reports an int error either through ShowError or as text from GetErrorMessage;
 * each call reaches the COM object by its DispId.
 */
namespace wcl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 0x1040), Guid("032A8D75-C089-473C-81A2-C3BFB1EDA608")]
    public interface IwclAPIX
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        int Load();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        int Unload();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcc)]
        bool CheckBluetoothAPI([In] wclBluetoothAPIX API);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        bool CheckTransport([In] wclTransportX Transport);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcf)]
        bool ShowError([In] int Error);
        /// <summary>
        /// The text comes back as a BSTR and is marshaled into a .NET string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd0)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetErrorMessage([In] int Error);
    }
}
