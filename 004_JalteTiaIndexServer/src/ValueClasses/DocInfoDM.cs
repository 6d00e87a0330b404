/*
 * Holds one stored document's record: ids, owner, two path ids, sizes and ISO date strings. Its
 * four size fields are ints, so each one tops out at int.MaxValue.
 */
namespace JalteTia.IndexServer
{
  public class DocInfoDM : ValueClass
  {
    public string createDateIso;
    public int encrSet;
    public string ext;
    public string extOrig;
    public string fclip;
    public int fulltextContentSize;
    public string fulltextContentTStamp;
    public string guid;
    public int id;
    public string lastAccessIso;
    public string lastUpdateIso;
    public string md5;
    public int owner;
    public int pathId;
    public int pathId2;
    public string previewExt;
    public int previewSize;
    public int size;
    public int sizeOrig;
  }
}
