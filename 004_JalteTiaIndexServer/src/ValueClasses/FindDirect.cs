/*
 * Holds a query string and six searchIn bools that choose where to search. It is not a ValueClass.
 */
namespace JalteTia.IndexServer
{
  public class FindDirect
  {
    public string query;
    public bool searchInFulltext;
    public bool searchInIndex;
    public bool searchInMemo;
    public bool searchInNotes;
    public bool searchInSordName;
    public bool searchInVersions;
  }
}
