using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.ServerEvents {
    /// <summary>
    /// This connection factory allows to create a connection object to the
    /// Index Server containing a predefined FWClient instance, which could
    /// be physically different from the callers FWClient instance.
    /// </summary>
    /// <param name="url"> is unused, passed to base class simply to satisfy base constructor.</param>
    /// <param name="appName"> is unused, passed to base class simply to satisfy base constructor.</param>
    /// <param name="appVersion"> is unused, passed to base class simply to satisfy base constructor.</param>
    public class FWConnFactoryEventHandler:FWConnFactory {
        /// <summary>
        /// The arguments only satisfy the base constructor. This class adds no state of its own.
        /// </summary>
        public FWConnFactoryEventHandler( string url, string appName, string appVersion ):
            base(url, appName, appVersion) { // to satisfy base constructor
            //Do nothing
        }

        /// <summary>
        /// Create an Index Server login connection to the Doc Management server
        /// used for server event handling. This differs from the typical FWConnFactory
        /// call where credentials are supplied to log in to the server. For event handling,
        /// there are no credentials to use in the login because we are running on the
        /// server.
        /// </summary>
        /// <param name="ci">(optional) clientInfo describes the caller of the
        /// API, the account and the machine where the caller
        /// is running. It should be provided as a parameter for all subsequent API calls.</param>
        /// <returns> a FWConnection instance</returns>
        public FWConnection CreateConnForEventHandler(ClientInfo ci) {
            //Pass in null for userName, userPwd, computerName, runAs, reportAs, sessOpts and false for sso
            return (FWConnection)InternalCreate(ci, null, null, null, null, null, false);
        }

        /// <summary>
        /// Override for FWConnFactory to create a special login object
        /// with overridden login methods.
        /// </summary>
        protected override IXConnLogin InternalCreateLoginObject(
            IXClient ixClient, ClientInfo ci,
            string userName, string userPwd, string computerName, string runAs,
            string reportAs, IXProperties sessOpts, bool sso) {
            // Returns an FWConnLoginEventHandler in place of the normal login object. The
            // credential parameters passed to this method are not used, which matches event
            // handling running on the server without credentials.
            IXConnLogin newLogin = new FWConnLoginEventHandler(ixClientVal, ci);
            return newLogin;
        }
    }
}
