/*
 * A ValueClass subtype of six fields: three strings, three ints.
 */
namespace JalteTia.IndexServer
{
  public class WorkFlowHead : ValueClass
  {
    public string actServerId;
    public int flowId;
    public string guid;
    public int status;
    public string tStamp;
    public int type;
  }
}
