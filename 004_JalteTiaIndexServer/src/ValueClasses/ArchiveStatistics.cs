/*
 * Holds two int fields, maxDocId and maxObjId, both zero until they are set.
 */
namespace JalteTia.IndexServer
{
  public class ArchiveStatistics : ValueClass
  {
    public int maxDocId;
    public int maxObjId;
  }
}
