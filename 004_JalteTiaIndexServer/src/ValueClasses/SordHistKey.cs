/*
 * Records one changed key in a history entry by number, name and data.
 */
namespace JalteTia.IndexServer
{
  public class SordHistKey : ValueClass
  {
    public string histGuid;
    public string keyData;
    public string keyName;
    public int keyNo;
  }
}
