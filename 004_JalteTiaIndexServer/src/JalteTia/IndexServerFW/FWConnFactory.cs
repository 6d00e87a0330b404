using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW {
	/// <summary>
	/// Connection factory of the framework: the connections it creates are <see cref="FWConnection"/>s.
	/// </summary>
	public class FWConnFactory : IXConnFactory {

		public FWConnFactory(string url, string appName, string appVersion) : base(url, appName, appVersion) {
		}

		protected override IXConnection InternalCreate(ClientInfo ci, string userName, string userPwd, string computerName, string runAs, string reportAs, bool sso) {
			return new FWConnection(base.InternalCreate(ci, userName, userPwd, computerName, runAs, reportAs, sso));
		}
	}
}
