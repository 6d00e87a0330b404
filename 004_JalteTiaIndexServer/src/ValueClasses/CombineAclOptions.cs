/*
 * Holds two ACL strings, lhsAclStr and rhsAclStr, as the inputs to combine.
 */
namespace JalteTia.IndexServer
{
  public class CombineAclOptions
  {
    public string lhsAclStr;
    public string rhsAclStr;
  }
}
