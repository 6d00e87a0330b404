/*
 * Holds seven int fields, lnComment to lnYesNoCondition, each zero until set.
 */
namespace JalteTia.IndexServer
{
  public class WFNodeC
  {
    public int lnComment;
    public int lnCondition;
    public int lnName;
    public int lnOnEnter;
    public int lnOnExit;
    public int lnProcessOnServerId;
    public int lnYesNoCondition;
  }
}
