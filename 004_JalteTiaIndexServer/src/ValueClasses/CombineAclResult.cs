/*
 * Gives each combination both as an AclItem array and as a string: the sum, the intersection, the
 * difference and the inverse difference. Two int compare codes come with them.
 */
namespace JalteTia.IndexServer
{
  public class CombineAclResult
  {
    public int compareCode;
    public int compareIgnoreAccessCode;
    public AclItem[] difference;
    public string differenceAclStr;
    public AclItem[] intersection;
    public string intersectionAclStr;
    public AclItem[] inverseDifference;
    public string inverseDifferenceAclStr;
    public AclItem[] sum;
    public string sumAclStr;
  }
}
