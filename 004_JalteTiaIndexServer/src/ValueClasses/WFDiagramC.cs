/*
 * Holds four int fields, lnGuid, lnName, lnProcessOnServerId and lnTStamp, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class WFDiagramC
  {
    public int lnGuid;
    public int lnName;
    public int lnProcessOnServerId;
    public int lnTStamp;
  }
}
