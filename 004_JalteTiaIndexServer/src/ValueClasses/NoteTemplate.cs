/*
 * Defines a reusable note template by id and name, with an ACL string, AclItem array, user id and
 * optional image and text parts.
 */
namespace JalteTia.IndexServer
{
  public class NoteTemplate : ValueClass
  {
    public string acl;
    public AclItem[] aclItems;
    public int id;
    public string name;
    public NoteImage noteImage;
    public NoteText noteText;
    public string userId;
  }
}
