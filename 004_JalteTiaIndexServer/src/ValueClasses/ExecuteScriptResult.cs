/*
 * Holds the returned string and an error message with its line and column.
 */
namespace JalteTia.IndexServer
{
  public class ExecuteScriptResult
  {
    public int errorColumn;
    public int errorLine;
    public string errorMessage;
    public string returnedString;
  }
}
