/*
 * Names a function and passes its arguments as a single Any.
 */
namespace JalteTia.IndexServer
{
  public class FindByRegisteredFunction : ValueClass
  {
    public Any args;
    public string functionName;
  }
}
