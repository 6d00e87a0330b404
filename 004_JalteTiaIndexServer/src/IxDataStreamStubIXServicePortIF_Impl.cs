/*
 * Exposes IxDataStreamStub through the IxDataStreamStubIXServicePortIF base class, passing null to
 * the base constructor and forwarding negotiate and sendReceive to the wrapped stub.
 */
namespace JalteTia.IndexServer
{
	/// <summary>
	/// Die Implementierung des Stub
	/// </summary>
	public class IxDataStreamStubIXServicePortIF_Impl : IxDataStreamStubIXServicePortIF {

		protected IxDataStreamStub stub;

		public IxDataStreamStubIXServicePortIF_Impl(string ixUrl, int timeoutSeconds) : base(null) {
			stub = new IxDataStreamStub(ixUrl, timeoutSeconds);
		}

		public void negotiate() {
			stub.negotiate();
		}

		public override IxDataStream.Method sendReceive(IxDataStream.Method m) {
			return this.stub.sendReceive(m);
		}
	}
}
