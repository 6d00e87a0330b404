/*
 * Holds term and language arrays with two inclusion flags.
 */
namespace JalteTia.IndexServer
{
  public class FindTranslateTermInfo
  {
    public bool inclDeleted;
    public bool inclToBeTranslated;
    public string[] langs;
    public string[] terms;
  }
}
