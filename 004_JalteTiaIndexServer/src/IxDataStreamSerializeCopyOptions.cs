using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeCopyOptions : IxDataStream.Serialize {

		/// <exclude />
		public override object createObject() {

			return new CopyOptions();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new CopyOptions[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			CopyOptions oo = (CopyOptions)obj;
			oo.copyOnlyBaseElement = strm.readBoolean();
			oo.copyStructuresAndDocuments = strm.readBoolean();
			oo.keepCurrentNotes = strm.readBoolean();
			oo.keepOriginalOwner = strm.readBoolean();
			if (strm.longVersion >= 8000000004L) {
				oo.keepReferences = strm.readBoolean();
			}
			oo.newParentId = strm.readInt();
			oo.targetName = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			CopyOptions oo = (CopyOptions)obj;
			strm.writeBoolean(oo.copyOnlyBaseElement);
			strm.writeBoolean(oo.copyStructuresAndDocuments);
			strm.writeBoolean(oo.keepCurrentNotes);
			strm.writeBoolean(oo.keepOriginalOwner);
			if (strm.longVersion >= 8000000004L) {
				strm.writeBoolean(oo.keepReferences);
			}
			strm.writeInt(oo.newParentId);
			strm.writeString(oo.targetName);

		}
	}
}
