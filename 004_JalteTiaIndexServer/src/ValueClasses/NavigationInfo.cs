/*
 * Sets bounds for a navigation: depth, sibling and total counts, start id strings, and a flag to
 * skip documents.
 */
namespace JalteTia.IndexServer
{
  public class NavigationInfo : ValueClass
  {
    public bool ignoreDocuments;
    public int maxCount;
    public int maxDepth;
    public int maxSiblings;
    public string[] startIDs;
  }
}
