/*
 * Wraps a native shared-memory channel from the ShmIpc library, addressed by the handle that
 * SharedMemoryIPC_create returns for the client or server side. Send and Recv pass a Message's
 * RawMessage by reference, so native code sees its id and stream wrappers. SendReceive sends one
 * request and then waits for the reply on the same message. Done and Reset forward to native calls
 * and discard their results.
 */
using System;
using System.Runtime.InteropServices;

namespace JalteTia.IndexServer.IPC
{
    public class SharedMemoryIPC
    {
        long handle;

        [DllImport("ShmIpc")]
        private static extern long SharedMemoryIPC_create([In, MarshalAs(UnmanagedType.LPWStr)] string name, [In] int clientNotServer);

        [DllImport("ShmIpc")]
        private static extern int SharedMemoryIPC_send(long handle, [In, Out, MarshalAs(UnmanagedType.Struct)] ref RawMessage msg);

        [DllImport("ShmIpc")]
        private static extern int SharedMemoryIPC_recv(long handle, [In, Out, MarshalAs(UnmanagedType.Struct)] ref RawMessage msg);

        [DllImport("ShmIpc")]
        private static extern int SharedMemoryIPC_done(long handle);

        [DllImport("ShmIpc")]
        private static extern int SharedMemoryIPC_reset(long handle);

        public SharedMemoryIPC(string name, bool clientNotServer)
        {
            handle = SharedMemoryIPC_create(name, clientNotServer ? 1 : 0);
        }

        public void Send(Message msg)
        {
            // A zero result from the native send throws, while Recv reports a zero result as false
            // instead.
            if (SharedMemoryIPC_send(handle, ref msg.raw) == 0)
                throw new InvalidOperationException("send failed");
        }

        public bool Recv(Message msg)
        {
            int r = SharedMemoryIPC_recv(handle, ref msg.raw);
            return (r != 0);
        }

        public void Done()
        {
            SharedMemoryIPC_done(handle);
        }

        public void Reset()
        {
            SharedMemoryIPC_reset(handle);
        }

        public bool SendReceive(System.IO.Stream iStream, System.IO.Stream oStream)
        {
            Message msg = new Message(iStream, oStream);
            this.Send(msg);
            bool got_response = this.Recv(msg);
            // Clearing the streams after the reply replaces the wrappers held in the raw message,
            // so it stops referring to the caller's streams.
            msg.InputStream = null;
            msg.OutputStream = null;
            return got_response;
        }
    }
}
