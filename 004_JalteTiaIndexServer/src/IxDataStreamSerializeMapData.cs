using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeMapData : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new MapData();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new MapData[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			MapData oo = (MapData)obj;
			oo.domainName = strm.readString();
			oo.id = strm.readString();
			oo.items = (KeyValue[])strm.readArrayObject();
			oo.lockId = strm.readInt();
			oo.lockName = strm.readString();
			oo.objId = strm.readInt();
			oo.TStamp = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			MapData oo = (MapData)obj;
			strm.writeString(oo.domainName);
			strm.writeString(oo.id);
			strm.writeArrayObject(oo.items);
			strm.writeInt(oo.lockId);
			strm.writeString(oo.lockName);
			strm.writeInt(oo.objId);
			strm.writeString(oo.TStamp);

		}
	}
}
