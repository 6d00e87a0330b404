/*
 * Holds two int fields, lnCompare and lnData, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class ThesaurusC
  {
    public int lnCompare;
    public int lnData;
  }
}
