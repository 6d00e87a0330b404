using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeMapDomainC. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeMapDomainC : IxDataStreamSerializeMapDomainDataC
	{
		public override Object createObject() {
			return new MapDomainC();
		}

		public override Object createArray(int size) {
			return new MapDomainC[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			MapDomainC tobj = (MapDomainC)obj;
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			MapDomainC tobj = (MapDomainC)obj;
		}
	}
}
