/*
 * Holds search settings: wildcard, escape and range delimiter strings, sort and order,
 * timeoutSeconds and totalCount, and flags for deleted items. lockZ, searchMode and replSet are
 * nested objects that stay null until set.
 */
namespace JalteTia.IndexServer
{
  public class FindOptions : ValueClass
  {
    public string escapeChar;
    public bool evalCount;
    public bool inclDeleted;
    public LockZ lockZ;
    public string[] objIds;
    public bool onlyDeleted;
    public string orderBy;
    public string rangeDelimiter;
    public ReplSet replSet;
    public long reserved;
    public string searchId;
    public SearchModeZ searchMode;
    public int sortOrder;
    public int timeoutSeconds;
    public int totalCount;
    public string TStamp;
    public string wildcards;
  }
}
