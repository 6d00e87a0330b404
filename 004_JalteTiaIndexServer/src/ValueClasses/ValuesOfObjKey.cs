/*
 * Pairs a values string array with a usageCounts int array and a totalCount int.
 */
namespace JalteTia.IndexServer
{
  public class ValuesOfObjKey
  {
    public int totalCount;
    public int[] usageCounts;
    public string[] values;
  }
}
