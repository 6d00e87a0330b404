using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeProcessAcl : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new ProcessAcl();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new ProcessAcl[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			ProcessAcl oo = (ProcessAcl)obj;
			if (strm.longVersion >= 7000020008L) {
				oo.addAcl = strm.readString();
			}
			oo.addAclItems = (AclItem[])strm.readArrayObject();
			if (strm.longVersion >= 7000020008L) {
				oo.andAcl = strm.readString();
			}
			oo.andAclItems = (AclItem[])strm.readArrayObject();
			if (strm.longVersion >= 7000020008L) {
				oo.setAcl = strm.readString();
			}
			oo.setAclItems = (AclItem[])strm.readArrayObject();
			if (strm.longVersion >= 7000020008L) {
				oo.subAcl = strm.readString();
			}
			oo.subAclItems = (AclItem[])strm.readArrayObject();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			ProcessAcl oo = (ProcessAcl)obj;
			if (strm.longVersion >= 7000020008L) {
				strm.writeString(oo.addAcl);
			}
			strm.writeArrayObject(oo.addAclItems);
			if (strm.longVersion >= 7000020008L) {
				strm.writeString(oo.andAcl);
			}
			strm.writeArrayObject(oo.andAclItems);
			if (strm.longVersion >= 7000020008L) {
				strm.writeString(oo.setAcl);
			}
			strm.writeArrayObject(oo.setAclItems);
			if (strm.longVersion >= 7000020008L) {
				strm.writeString(oo.subAcl);
			}
			strm.writeArrayObject(oo.subAclItems);

		}
	}
}
