/*
 * Records one history entry for an object: history and object guids, local and UTC stamps as
 * strings, user name and number, workstation, a source int and the changed keys as a SordHistKey
 * array.
 */
namespace JalteTia.IndexServer
{
  public class SordHist : ValueClass
  {
    public string histGuid;
    public SordHistKey[] histKeys;
    public int histSource;
    public string objGuid;
    public string timeStampLocal;
    public string timeStampUTC;
    public string userName;
    public int userNo;
    public string workStation;
  }
}
