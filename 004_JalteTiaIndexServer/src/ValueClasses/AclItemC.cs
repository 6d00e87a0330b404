/*
 * Holds an ACL_EVERYONE item array beside a string named ACL_EVERYONE_RAW.
 */
namespace JalteTia.IndexServer
{
  public class AclItemC
  {
    public AclItem[] ACL_EVERYONE;
    public string ACL_EVERYONE_RAW;
  }
}
