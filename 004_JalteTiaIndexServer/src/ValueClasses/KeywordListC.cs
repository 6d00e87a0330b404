/*
 * Holds three int fields, lnGuid, lnId and lnTStamp, each zero until set.
 */
namespace JalteTia.IndexServer
{
  public class KeywordListC
  {
    public int lnGuid;
    public int lnId;
    public int lnTStamp;
  }
}
