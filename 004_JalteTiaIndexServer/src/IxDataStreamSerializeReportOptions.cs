using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeReportOptions. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeReportOptions : IxDataStreamSerializeValueClass
	{
		public override Object createObject() {
			return new ReportOptions();
		}

		public override Object createArray(int size) {
			return new ReportOptions[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			ReportOptions tobj = (ReportOptions)obj;
			tobj.erpCodes = (ReportErpCode[])strm.readArrayObject();
			tobj.mode = (ReportModeZ)strm.readObject();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			ReportOptions tobj = (ReportOptions)obj;
			strm.writeArrayObject(tobj.erpCodes);
			strm.writeObject(tobj.mode);
		}
	}
}
