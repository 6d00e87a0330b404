using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeReportC : IxDataStream.Serialize {

		/// <exclude />
		public override object createObject() {

			return new ReportC();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new ReportC[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			ReportC oo = (ReportC)obj;
			oo.lnId = strm.readInt();
			oo.lnText = strm.readInt();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			ReportC oo = (ReportC)obj;
			strm.writeInt(oo.lnId);
			strm.writeInt(oo.lnText);

		}
	}
}
