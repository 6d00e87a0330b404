/*
 * Declares the COM ISequentialStream interface so managed code can read and write raw bytes
 * through unmanaged pointers.
 */
using System;
using System.Runtime.InteropServices;

namespace JalteTia.IndexServer.IPC
{
    [ComImport, Guid("0c733a30-2a1c-11ce-ade5-00aa0044773d"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    unsafe interface ISequentialStream
    {
        /// <summary>
        /// Each method takes a byte pointer and a byte count, and the ref argument carries back a
        /// count of bytes.
        /// </summary>
        void Read([Out] byte* pv, [In, MarshalAs(UnmanagedType.U4)] UInt32 cb, [In, Out, MarshalAs(UnmanagedType.U4)] ref UInt32 cbRead);
        void Write([In] byte* pv, [In, MarshalAs(UnmanagedType.U4)] UInt32 cb, [In, Out, MarshalAs(UnmanagedType.U4)] ref UInt32 cbRead);
    }
}
