/*
 * Holds ACL strings and a distinctAcl flag.
 */
namespace JalteTia.IndexServer
{
  public class FindByAcl : ValueClass
  {
    public string[] acls;
    public bool distinctAcl;
  }
}
