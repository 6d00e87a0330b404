using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeSordDetails : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new SordDetails();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new SordDetails[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			SordDetails oo = (SordDetails)obj;
			oo.archivingMode = strm.readInt();
			oo.arcReplEnabled = strm.readBoolean();
			oo.encryptionSet = strm.readInt();
			oo.fulltext = strm.readBoolean();
			oo.fulltextDone = strm.readBoolean();
			if (strm.longVersion >= 7000000046L) {
				oo.linked = strm.readBoolean();
			}
			oo.replRoot = strm.readBoolean();
			oo.sortOrder = strm.readInt();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			SordDetails oo = (SordDetails)obj;
			strm.writeInt(oo.archivingMode);
			strm.writeBoolean(oo.arcReplEnabled);
			strm.writeInt(oo.encryptionSet);
			strm.writeBoolean(oo.fulltext);
			strm.writeBoolean(oo.fulltextDone);
			if (strm.longVersion >= 7000000046L) {
				strm.writeBoolean(oo.linked);
			}
			strm.writeBoolean(oo.replRoot);
			strm.writeInt(oo.sortOrder);

		}
	}
}
