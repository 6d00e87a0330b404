/*
 * Collects the inputs for delegating a workflow node: names, comments and X and Y move offsets for
 * a delegate node and a back node, two WFNodeZ objects for which members are copied to each, and
 * the target user, flow and node ids.
 */
namespace JalteTia.IndexServer
{
  public class WFDelegateNodeInfo
  {
    public string backNodeComment;
    public int backNodeMoveX;
    public int backNodeMoveY;
    public string backNodeName;
    public WFNodeZ copyMembersToBackNodeZ;
    public WFNodeZ copyMembersToDelegateNodeZ;
    public string delegateNodeComment;
    public int delegateNodeMoveX;
    public int delegateNodeMoveY;
    public string delegateNodeName;
    public string delegateToUserId;
    public string flowId;
    public int nodeId;
  }
}
