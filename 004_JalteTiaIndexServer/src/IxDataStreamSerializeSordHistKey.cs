using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeSordHistKey. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeSordHistKey : IxDataStreamSerializeValueClass
	{
		public override Object createObject() {
			return new SordHistKey();
		}

		public override Object createArray(int size) {
			return new SordHistKey[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			SordHistKey tobj = (SordHistKey)obj;
			tobj.histGuid = strm.readString();
			tobj.keyData = strm.readString();
			tobj.keyName = strm.readString();
			tobj.keyNo = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			SordHistKey tobj = (SordHistKey)obj;
			strm.writeString(tobj.histGuid);
			strm.writeString(tobj.keyData);
			strm.writeString(tobj.keyName);
			strm.writeInt(tobj.keyNo);
		}
	}
}
