namespace JalteTia.IndexServer
{
  /// <summary>
  /// Creates connections to one index server: connects the IXClient once, then logs in a new
  /// session for each connection and applies the factory's session options to it.
  /// </summary>
  public class IXConnFactory
  {
    protected IXClient ixClientVal;
    protected IXProperties connPropertiesVal = new IXProperties();
    protected IXProperties sessOptsVal = new IXProperties();

    /// <param name="url">Index server URL, e.g. http://host:port/ix-Archive/ix</param>
    /// <param name="appName">Name of the calling application</param>
    /// <param name="appVersion">Version of the calling application</param>
    public IXConnFactory(string url, string appName, string appVersion)
    {
      ixClientVal = new IXClient(url);
      connPropertiesVal["url"] = url;
      connPropertiesVal["appName"] = appName;
      connPropertiesVal["appVersion"] = appVersion;
    }

    /// <summary>Session options applied to every connection made from now on, and after each relogin.</summary>
    public IXProperties SessionOptions
    {
      get { return sessOptsVal; }
    }

    /// <summary>Logs in with user name and password, optionally running as another user.</summary>
    public IXConnection Create(string userName, string userPwd, string computerName, string runAs)
    {
      return InternalCreate(new ClientInfo(), userName, userPwd, computerName, runAs, null, false);
    }

    /// <summary>Logs in as administrator, reporting as the user reportAs.</summary>
    public IXConnection CreateAdmin(string userName, string userPwd, string computerName, string reportAs)
    {
      return InternalCreate(new ClientInfo(), userName, userPwd, computerName, null, reportAs, false);
    }

    /// <summary>Logs in as the user this process runs as (single sign-on).</summary>
    public IXConnection CreateSso(string computerName)
    {
      return InternalCreate(new ClientInfo(), null, null, computerName, null, null, true);
    }

    /// <summary>A connection that reaches no server; every call on it throws NotSupportedException.</summary>
    public IXConnection CreateOffline()
    {
      return new IXConnection(new IXConnLoginOffline(new ClientInfo()), new IXProperties(connPropertiesVal));
    }

    protected virtual IXConnection InternalCreate(ClientInfo ci, string userName, string userPwd, string computerName, string runAs, string reportAs, bool sso)
    {
      IXConnLogin login = InternalCreateLoginObject(ixClientVal, ci, userName, userPwd, computerName, runAs, reportAs, sessOptsVal, sso);
      login.login();
      IXProperties props = new IXProperties(connPropertiesVal);
      props["user"] = login.lr.user == null ? userName : login.lr.user.name;
      props["computerName"] = computerName;
      IXConnection conn = new IXConnection(login, props);
      if (login.SessionOptions.Count != 0)
        conn.Ix.setSessionOptions(IXSessionOptions.makeSessOptsObj(login.SessionOptions));
      return conn;
    }

    protected virtual IXConnLogin InternalCreateLoginObject(IXClient ixClient, ClientInfo ci, string userName, string userPwd, string computerName, string runAs, string reportAs, IXProperties sessOpts, bool sso)
    {
      if (sso)
        return new IXConnLoginSSO(ixClient, ci, computerName, sessOpts, new IXProperties());
      return new IXConnLoginImpl(ixClient, ci, userName, userPwd, computerName, runAs, reportAs, sessOpts, new IXProperties());
    }
  }
}
