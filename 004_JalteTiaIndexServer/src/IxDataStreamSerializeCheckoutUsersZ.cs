using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeCheckoutUsersZ : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new CheckoutUsersZ();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new CheckoutUsersZ[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			CheckoutUsersZ oo = (CheckoutUsersZ)obj;
			oo.bset = strm.readLong();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			CheckoutUsersZ oo = (CheckoutUsersZ)obj;
			strm.writeLong(oo.bset);

		}
	}
}
