/*
 * A ValueClass subtype made only of int fields: flow, node and version ids, twenty numbered succ_
 * slots, and isNext, succType and terminate.
 */
namespace JalteTia.IndexServer
{
  public class WorkFlowNodeMatrix : ValueClass
  {
    public int flowId;
    public int isNext;
    public int nodeId;
    /// <summary>
    /// The succ_ fields run in text order, so succ_10 to succ_19 come before succ_2.
    /// </summary>
    public int succ_0;
    public int succ_1;
    public int succ_10;
    public int succ_11;
    public int succ_12;
    public int succ_13;
    public int succ_14;
    public int succ_15;
    public int succ_16;
    public int succ_17;
    public int succ_18;
    public int succ_19;
    public int succ_2;
    public int succ_3;
    public int succ_4;
    public int succ_5;
    public int succ_6;
    public int succ_7;
    public int succ_8;
    public int succ_9;
    public int succType;
    public int terminate;
    public int versionId;
  }
}
