namespace JalteTia.IndexServer
{
  /// <summary>
  /// A logged-in connection to the index server. Calls on Ix need no ClientInfo; they renew the
  /// ticket and log in again when the session has expired (see IXConnLogin.reloginOrThrow).
  /// </summary>
  public class IXConnection
  {
    protected IXConnLogin loginVal;
    protected IXConnIXServicePortIF ixVal;
    protected IXProperties connPropertiesVal;

    public IXConnection(IXConnLogin login, IXProperties connProperties)
    {
      this.loginVal = login;
      this.ixVal = new IXConnIXServicePortIF(login);
      this.connPropertiesVal = connProperties;
    }

    /// <summary>
    /// A connection sharing the login of inner, for connections that decorate another one.
    /// </summary>
    protected IXConnection(IXConnection inner) : this(inner.loginVal, inner.connPropertiesVal)
    {
    }

    /// <summary>The index server interface of this connection.</summary>
    public IXConnIXServicePortIF Ix
    {
      get { return ixVal; }
    }

    /// <summary>The login object: ClientInfo, LoginResult, session options.</summary>
    public IXConnLogin Login
    {
      get { return loginVal; }
    }

    /// <summary>What the connection was made with: url, appName, appVersion, user, computerName.</summary>
    public IXProperties ConnProperties
    {
      get { return connPropertiesVal; }
    }

    /// <summary>Logs out.</summary>
    public virtual void Close()
    {
      ixVal.logout();
    }
  }
}
