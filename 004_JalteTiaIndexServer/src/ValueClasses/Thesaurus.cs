/*
 * Holds one thesaurus entry: data and compare strings, group and list ids, and a priority.
 */
namespace JalteTia.IndexServer
{
  public class Thesaurus : ValueClass
  {
    public string compare;
    public string data;
    public int groupId;
    public int listId;
    public int prio;
  }
}
