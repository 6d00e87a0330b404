using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeSearchModeZ. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeSearchModeZ : IxDataStreamSerializeValueClass
	{
		public override Object createObject() {
			return new SearchModeZ();
		}

		public override Object createArray(int size) {
			return new SearchModeZ[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			SearchModeZ tobj = (SearchModeZ)obj;
			tobj.bset = strm.readLong();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			SearchModeZ tobj = (SearchModeZ)obj;
			strm.writeLong(tobj.bset);
		}
	}
}
