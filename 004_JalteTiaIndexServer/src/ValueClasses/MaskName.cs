/*
 * Describes a mask by id, guid and name, an int access value and three bool flags for document,
 * folder and search use.
 */
namespace JalteTia.IndexServer
{
  public class MaskName : ValueClass
  {
    public int access;
    public bool documentMask;
    public bool folderMask;
    public string guid;
    public int id;
    public string name;
    public bool searchMask;
  }
}
