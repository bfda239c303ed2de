/*
 * Declares the dual COM interface that lists serial devices on demand and starts or stops ongoing
 * monitoring.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, TypeLibType(0x1040), Guid("13175CE1-8433-4709-BA83-5DAE7BF5A0A9")]
    public interface IwclSerialDiscoveryX
    {
        /// <summary>
        /// Devices is in and out by reference, so the callee may fill the passed collection or
        /// replace the caller's reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        int EnumDevices([Out, In, MarshalAs(UnmanagedType.Interface)] ref wclSerialDevicesX Devices);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        int StartMonitoring();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        void StopMonitoring();
    }
}
