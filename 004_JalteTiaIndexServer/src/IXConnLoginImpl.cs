/*
 * Keeps a user's credentials and logs in on demand: login encrypts the password through the
 * client, then calls one of two server login methods and stores the outcome in the inherited lrVal
 * field.
 */
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    /// <summary><para>        
    /// Represents a login to the server. An instance of this class can be created using
    /// the method <see cref="IXClient.login">login</see>.
    /// </para></summary>
    public class IXConnLoginImpl : IXConnLogin
    {
        protected string userName;
        protected string userPwd;
        protected string runAs;
        protected string reportAs;

        /// <summary>
        /// Shared connection data goes to the base constructor; the credentials stay here until
        /// login runs.
        /// </summary>
        internal IXConnLoginImpl( IXClient ixClient, ClientInfo ci, string userName, string userPwd, string computerName, string runAs, string reportAs, IXProperties sessOpts, IXProperties encrPasswords) : base(ixClient, ci, computerName, sessOpts, encrPasswords ) 
        {
            this.userName = userName;
            this.userPwd = userPwd;
            this.runAs = runAs;
            this.reportAs = reportAs;
        }

        public override void login()
        {
            string encryptPwd = ixClient.encryptPassword( userPwd ) ;
			/* Password verschlusseln */
            if (reportAs != null && reportAs.Length > 0)
            {
                lrVal = ixClient.ix.loginAdmin(ci, userName, encryptPwd, computerName, reportAs);
            }
            else
            {
                lrVal = ixClient.ix.login(ci, userName, encryptPwd, computerName, runAs);
            }
        }
    }
}
