/*
 * Holds six int fields, lnArcDesc through lnTSEnd, zero by default.
 */
namespace JalteTia.IndexServer
{
  public class RepliHistC
  {
    public int lnArcDesc;
    public int lnArcGuid;
    public int lnArcShort;
    public int lnTSBegin;
    public int lnTSDate;
    public int lnTSEnd;
  }
}
