/*
 * Holds a copy target's name, depth and manSortIdx, plus five bool flags for adjusting ACLs.
 */
namespace JalteTia.IndexServer
{
  public class CopyInfo : ValueClass
  {
    public bool adjustAclDifference;
    public bool adjustAclIgnoreDocuments;
    public bool adjustAclIgnoreFolders;
    public bool adjustAclInBackground;
    public bool adjustAclOverwrite;
    public int depth;
    public int manSortIdx;
    public string name;
  }
}
