/*
 * Declares the dual COM interface that edits a collection of file system objects: append one,
 * empty the collection, or remove one by position.
 */
namespace wcl
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("EB2EC2F6-0054-4520-91FF-E5D46E8C3A33"), TypeLibType(0x1040)]
    public interface IwclFileSystemObjectsX
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] wclFileSystemObjectX FileSystemObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        void Clear();

        /// <summary>
        /// Only an int position is passed, so the caller must know where an entry sits, not which
        /// object it is.
        /// </summary>
        [DispId(0xcb)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In] int Index);
    }
}
