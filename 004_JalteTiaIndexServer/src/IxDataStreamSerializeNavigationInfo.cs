using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeNavigationInfo. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeNavigationInfo : IxDataStreamSerializeValueClass
	{
		public override Object createObject() {
			return new NavigationInfo();
		}

		public override Object createArray(int size) {
			return new NavigationInfo[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			NavigationInfo tobj = (NavigationInfo)obj;
			tobj.ignoreDocuments = strm.readBoolean();
			tobj.maxCount = strm.readInt();
			tobj.maxDepth = strm.readInt();
			tobj.maxSiblings = strm.readInt();
			tobj.startIDs = strm.readArrayString();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			NavigationInfo tobj = (NavigationInfo)obj;
			strm.writeBoolean(tobj.ignoreDocuments);
			strm.writeInt(tobj.maxCount);
			strm.writeInt(tobj.maxDepth);
			strm.writeInt(tobj.maxSiblings);
			strm.writeArrayString(tobj.startIDs);
		}
	}
}
