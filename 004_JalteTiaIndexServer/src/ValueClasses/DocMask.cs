/*
 * Holds one mask with its ACLs as strings and as AclItem arrays, its details and lines, and its
 * lock and flow ids. The details object and each line carry their own changedMembers.
 */
namespace JalteTia.IndexServer
{
  public class DocMask : ValueClass
  {
    public string acl;
    public AclItem[] aclItems;
    public string barcode;
    public string DAcl;
    public bool deleted;
    public DocMaskDetails details;
    public int DKind;
    public AclItem[] docAclItems;
    public int DPath;
    public int flowId;
    public int flowId2;
    public string guid;
    public int id;
    public string index;
    public string lifetime;
    public DocMaskLine[] lines;
    public int lockId;
    public string lockName;
    public string name;
    public string text;
    public string TStamp;
  }
}
