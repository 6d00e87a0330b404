/*
 * Models a login connection with no server link: the base gets a null first argument and empty
 * properties, and ix and login() both throw NotSupportedException.
 */
using System;

namespace JalteTia.IndexServer {

	public class IXConnLoginOffline : IXConnLogin {

		internal IXConnLoginOffline(ClientInfo ci) : base(null, ci, "", new IXProperties(), new IXProperties()) {
        }

		public override IXServicePortIF ix {
			get {

				throw new System.NotSupportedException("Offline connection does not support loing()");
            }
        }

		public override void login() {

			throw new System.NotSupportedException("Offline connection does not support loing()");

        }

	}
	
}
