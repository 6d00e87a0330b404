/*
 * Makes remote calls over a shared-memory channel by shipping serialized method objects.
 * sendReceive writes the method into a memory buffer with the registry and the current stream
 * version. It hands the request and response buffers to SharedMemoryIPC.SendReceive and reads the
 * returned method back. negotiate stores the requested version and pushes a null method through
 * the same path.
 */
using JalteTia.IndexServer;
using System.IO;

namespace JalteTia.IndexServer.IPC {
	public class IxDataStreamClientIPC : IxDataStreamClient {

		protected IxDataStream.Registry registry;
		protected SharedMemoryIPC shmipc;
		protected string streamVersionValue;

		public IxDataStreamClientIPC(string channelName, IxDataStream.Registry registry) {
			this.shmipc = new SharedMemoryIPC(channelName, true);
			this.registry = registry;
		}

		public string StreamVersion {
			get {
				return this.streamVersionValue;
			}
		}

		public bool negotiate(string maxStreamVersion, bool throwEx) {
			this.streamVersionValue = maxStreamVersion;
			this.sendReceive(null);
			return true;
		}

		public IxDataStream.Method sendReceive(IxDataStream.Method m) {

            MemoryStream request = new MemoryStream();
            IxDataStream.Output o = new IxDataStream.Output(request, registry, streamVersionValue);
			o.writeObject(m);
			request.Position = 0;
            MemoryStream response = new MemoryStream();
            
			if (shmipc.SendReceive(request, response)) {
                response.Position = 0;
				IxDataStream.Input ix = new IxDataStream.Input(response, registry, streamVersionValue);
				m = (IxDataStream.Method)ix.readObject();
				// The reply's version replaces the one requested, so the version that negotiate
				// ends up with governs every later request.
				streamVersionValue = ix.version;
			} else {
                throw new IOException("Missing response");
			}
            return m;
		}

        public void Done()
		{
			if (shmipc != null) {
				shmipc.Done();
				shmipc = null;
			}
		}
	}
}
