/*
 * Declares the dual COM interface that tests, grants and revokes one permission on a file system
 * object.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// TypeLibType 0x1040 marks the type dual and dispatchable. With no InterfaceType attribute the
    /// runtime calls it through the vtable, so these members must keep their order.
    /// </summary>
    [ComImport, Guid("C11F974D-458F-49ED-9B83-F8A95C9593B5"), TypeLibType(0x1040)]
    public interface IwclFileSystemObjectX
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xcd)]
        bool CheckPermission([In] wclFileSystemObjectPermissionX Permission);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xce)]
        void AddPermission([In] wclFileSystemObjectPermissionX Permission);

        [DispId(0xcf)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemovePermission([In] wclFileSystemObjectPermissionX Permission);
    }
}
