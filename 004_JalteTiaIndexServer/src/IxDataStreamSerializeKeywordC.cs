using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeKeywordC : IxDataStream.Serialize {

		/// <exclude />
		public override object createObject() {

			return new KeywordC();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new KeywordC[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			KeywordC oo = (KeywordC)obj;
			oo.lnId = strm.readInt();
			oo.lnRootId = strm.readInt();
			oo.lnText = strm.readInt();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			KeywordC oo = (KeywordC)obj;
			strm.writeInt(oo.lnId);
			strm.writeInt(oo.lnRootId);
			strm.writeInt(oo.lnText);

		}
	}
}
