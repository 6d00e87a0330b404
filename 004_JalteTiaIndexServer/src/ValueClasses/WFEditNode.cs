/*
 * Bundles one edited WFNode with its id, its flow id and its successor nodes.
 */
namespace JalteTia.IndexServer
{
  public class WFEditNode : ValueClass
  {
    public int flowId;
    public WFNode node;
    public int nodeId;
    public WFNode[] succNodes;
  }
}
