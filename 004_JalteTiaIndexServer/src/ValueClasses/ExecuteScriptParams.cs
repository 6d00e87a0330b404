/*
 * Carries a script as a string, as FileData or as an object id, along with its engine, function
 * name and parameters.
 */
namespace JalteTia.IndexServer
{
  public class ExecuteScriptParams
  {
    public string functionName;
    public string[] functionParams;
    public FileData scriptCode;
    public string scriptEngine;
    public string scriptObjId;
    public string scriptString;
  }
}
