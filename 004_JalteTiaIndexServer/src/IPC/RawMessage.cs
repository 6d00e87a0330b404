/*
 * Lays out a message as an integer id followed by two COM stream references, packed without
 * padding for unmanaged use.
 */
using System.Runtime.InteropServices;

namespace JalteTia.IndexServer.IPC
{
    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    struct RawMessage
    {
        [MarshalAs(UnmanagedType.I4)]
        public int id;
        [MarshalAs(UnmanagedType.IUnknown)]
        public ISequentialStream iStream;
        [MarshalAs(UnmanagedType.IUnknown)]
        public ISequentialStream oStream;
    }
}
