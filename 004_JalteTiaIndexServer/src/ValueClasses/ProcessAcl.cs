/*
 * Describes four ACL operations, add, and, set and sub, each given twice: once as an ACL string
 * and once as an AclItem array, with nothing in this class keeping each pair in step.
 */
namespace JalteTia.IndexServer
{
  public class ProcessAcl : ValueClass
  {
    public string addAcl;
    public AclItem[] addAclItems;
    public string andAcl;
    public AclItem[] andAclItems;
    public string setAcl;
    public AclItem[] setAclItems;
    public string subAcl;
    public AclItem[] subAclItems;
  }
}
