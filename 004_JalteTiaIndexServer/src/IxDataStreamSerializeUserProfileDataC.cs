using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeUserProfileDataC : IxDataStream.Serialize {

		/// <exclude />
		public override object createObject() {

			return new UserProfileDataC();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new UserProfileDataC[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			UserProfileDataC oo = (UserProfileDataC)obj;
			oo.lnKey = strm.readInt();
			oo.lnValue = strm.readInt();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			UserProfileDataC oo = (UserProfileDataC)obj;
			strm.writeInt(oo.lnKey);
			strm.writeInt(oo.lnValue);

		}
	}
}
