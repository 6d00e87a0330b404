/*
 * Holds an array of SordHistKey objects.
 */
namespace JalteTia.IndexServer
{
  public class FindBySordHist : ValueClass
  {
    public SordHistKey[] histKeys;
  }
}
