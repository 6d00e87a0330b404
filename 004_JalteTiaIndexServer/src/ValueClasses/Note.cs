/*
 * Describes one note: page number, position and size ints, owner and lock fields, an ACL both as a
 * string and as an AclItem array, and three nested objects for freehand, image and text content,
 * each null unless filled.
 */
namespace JalteTia.IndexServer
{
  public class Note : ValueClass
  {
    public int access;
    public string acl;
    public AclItem[] aclItems;
    public int color;
    public string createDateIso;
    public bool deleted;
    public string desc;
    public string guid;
    public int height;
    public int id;
    public int lockId;
    public string lockName;
    public NoteFreehand noteFreehand;
    public NoteImage noteImage;
    public NoteText noteText;
    public string objId;
    public int ownerId;
    public string ownerName;
    public int pageNo;
    public string TStamp;
    public int type;
    public int width;
    public int XPos;
    public int YPos;
  }
}
