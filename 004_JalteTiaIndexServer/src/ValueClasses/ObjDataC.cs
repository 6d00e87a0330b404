/*
 * Holds eight int fields named after object data parts, from lnAcl to lnTStamp, each zero until
 * set.
 */
namespace JalteTia.IndexServer
{
  public class ObjDataC
  {
    public int lnAcl;
    public int lnGuid;
    public int lnInternalDesc;
    public int lnName;
    public int lnSDesc;
    public int lnSName;
    public int lnSReg;
    public int lnTStamp;
  }
}
