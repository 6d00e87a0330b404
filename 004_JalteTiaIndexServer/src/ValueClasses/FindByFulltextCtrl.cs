/*
 * Holds start and end timestamp strings.
 */
namespace JalteTia.IndexServer
{
  public class FindByFulltextCtrl
  {
    public string endTStamp;
    public string startTStamp;
  }
}
