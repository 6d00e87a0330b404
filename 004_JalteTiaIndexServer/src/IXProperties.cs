using System.Collections.Generic;

namespace JalteTia.IndexServer
{
  /// <summary>
  /// String properties by name, e.g. the session options and encrypted passwords of a login.
  /// </summary>
  public class IXProperties : Dictionary<string, string>
  {
    public IXProperties()
    {
    }

    public IXProperties(IXProperties rhs) : base(rhs)
    {
    }
  }
}
