/*
 * Carries one onAfterStartWorkFlow call over the data stream. write and read move the four
 * arguments and then the exception text in one fixed order, so the two methods must change
 * together. execute casts the target to IXServerEvents, makes the call, and stores any exception
 * as its ToString text. In finally it clears the arguments, so afterwards the object holds only
 * the exception text.
 */
using System;

namespace JalteTia.IndexServer {
	internal class IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow : IxDataStream.Method
	{
		internal IXServerEventsContext ec;
		internal WFDiagram workflow;
		internal Sord sord;
		internal SordZ sordZ;
		/// <summary>
		/// Remains null when the call succeeds.
		/// </summary>
		internal String ixdatastreamMethodException = null;


		public override Object createObject() {
			return new IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow();
		}

		public override Object createArray(int size) {
			return new IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow tobj = (IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow)obj;
			tobj.ec = (IXServerEventsContext)strm.readObject();
			tobj.workflow = (WFDiagram)strm.readObject();
			tobj.sord = (Sord)strm.readObject();
			tobj.sordZ = (SordZ)strm.readObject();
			tobj.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow tobj = (IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow)obj;
			strm.writeObject(tobj.ec);
			strm.writeObject(tobj.workflow);
			strm.writeObject(tobj.sord);
			strm.writeObject(tobj.sordZ);
			strm.writeString(tobj.ixdatastreamMethodException);
		}

		public override String getInterfaceName() {
			return "IXServerEvents";
		}

		public override void execute(Object targetInterface) {
			try {
				IXServerEvents _ixi = (IXServerEvents)targetInterface;
				_ixi.onAfterStartWorkFlow(ec, workflow, sord, sordZ);
			} catch (Exception t) {
				ixdatastreamMethodException = t.ToString();
			} finally {
				ec = null;
				workflow = null;
				sord = null;
				sordZ = null;
			}
		}
	}
}
