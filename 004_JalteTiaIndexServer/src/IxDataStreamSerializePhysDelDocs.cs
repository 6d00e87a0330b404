using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializePhysDelDocs : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new PhysDelDocs();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new PhysDelDocs[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			PhysDelDocs oo = (PhysDelDocs)obj;
			oo.objId = strm.readInt();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			PhysDelDocs oo = (PhysDelDocs)obj;
			strm.writeInt(oo.objId);

		}
	}
}
