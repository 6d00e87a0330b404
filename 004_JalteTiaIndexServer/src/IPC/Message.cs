/*
 * Holds an id and two streams for one shared-memory exchange, and mirrors them into the RawMessage
 * that SharedMemoryIPC passes to native code.
 */
using System.IO;

namespace JalteTia.IndexServer.IPC
{
    public class Message
    {
        Stream iStream;
        Stream oStream;
        internal RawMessage raw = new RawMessage();

        public Message(Stream iStream, Stream oStream)
        {
            // Assign through the properties and not the fields, so that the raw message also gets
            // its stream wrappers.
            this.InputStream = iStream;
            this.OutputStream = oStream;
        }

        public int Id
        {
            get { return raw.id; }
            set { raw.id = value; }
        }

        public Stream InputStream
        {
            get { return iStream; }
            set { iStream = value; raw.iStream = new SequentialStreamIPC(value); }
        }

        public Stream OutputStream
        {
            get { return oStream; }
            set { oStream = value; raw.oStream = new SequentialStreamIPC(value); }
        }
    }
}
