/*
 * Holds per-entry details: archiving mode, encryption set, sort order and bool flags for full
 * text, links and replication.
 */
namespace JalteTia.IndexServer
{
  public class SordDetails : ValueClass
  {
    public int archivingMode;
    public bool arcReplEnabled;
    public int encryptionSet;
    public bool fulltext;
    public bool fulltextDone;
    public bool linked;
    public bool replRoot;
    public int sortOrder;
  }
}
