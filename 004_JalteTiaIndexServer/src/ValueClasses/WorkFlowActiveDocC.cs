/*
 * A plain class of thirteen public int fields, all named with the ln prefix; it has no base type
 * and no methods.
 */
namespace JalteTia.IndexServer
{
  public class WorkFlowActiveDocC
  {
    public int lnComment;
    public int lnCondition;
    public int lnFlowName;
    public int lnFormSpec;
    public int lnIconId;
    public int lnName;
    public int lnNextServerId;
    public int lnOnActivate;
    public int lnOnTerminate;
    public int lnUserTerminate;
    public int lnVersionName;
    public int lnVersionTag;
    public int lnYNCondition;
  }
}
