using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.ServerEvents {
    public class FWConnLoginEventHandler : IXConnLogin
    {
		public FWConnLoginEventHandler(IXClient ix, ClientInfo ci) : base(ix, ci, "", new IXProperties(), new IXProperties()) {
		}

		/// <summary>
		/// There are no credentials on the server: the session is taken from the caller's ticket.
		/// </summary>
		public override void login() {
			lrVal = ix.getSessionFromTicket(ci, 0);
		}

		/// <summary>
		/// Any error passed in is thrown again; with none, the session is rebuilt from the ticket.
		/// </summary>
		public override int reloginOrThrow(int prevLoginCount, int loopCount, Exception e) {
			if (e != null) {
				throw e;
			}
			lrVal = ix.getSessionFromTicket(ci, 0);
			return 0;
		}

	}
}
