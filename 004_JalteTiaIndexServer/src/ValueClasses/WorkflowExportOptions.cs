/*
 * Four string fields; even flowId and flowVersId are held as strings.
 */
namespace JalteTia.IndexServer
{
  public class WorkflowExportOptions
  {
    public string characterSet;
    public string flowId;
    public string flowVersId;
    public string wordWrap;
  }
}
