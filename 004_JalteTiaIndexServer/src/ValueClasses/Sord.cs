/*
 * Describes one archive entry in full: ids for itself, its parent, mask, path and owner, a guid,
 * name and desc, ACL as string and AclItem array, lock fields, Iso-named dates, document and
 * attachment versions, index keys, links in and out, reference paths, replication data and a
 * nested SordDetails. Every reference field is null and every number zero until filled.
 */
namespace JalteTia.IndexServer
{
  public class Sord : ValueClass
  {
    public int access;
    public string acl;
    public AclItem[] aclItems;
    public int att;
    public DocVersion attVersion;
    public int childCount;
    public string delDateIso;
    public bool deleted;
    public string desc;
    public SordDetails details;
    public int doc;
    public DocVersion docVersion;
    public string guid;
    public string hiddenText;
    public int histCount;
    public int id;
    public string IDateIso;
    public int info;
    public int key;
    public int kind;
    public SordLink[] linksComeIn;
    public SordLink[] linksGoOut;
    public int lockId;
    public string lockName;
    public int mask;
    public string maskName;
    public string name;
    public ObjKey[] objKeys;
    public int ownerId;
    public string ownerName;
    public int parentId;
    /// <summary>
    /// parentIds is a string array kept beside the single int parentId; this class does nothing to
    /// make them agree.
    /// </summary>
    public string[] parentIds;
    public int path;
    public ArcPath[] refPaths;
    public ReplSetName[] replNames;
    public ReplSet replSet;
    public string SReg;
    public string TStamp;
    public int type;
    public int vtRep;
    public string XDateIso;
  }
}
