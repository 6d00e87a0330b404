/*
 * Carries a CountResult object for a counting step.
 */
namespace JalteTia.IndexServer
{
  public class ProcessCountElements : ValueClass
  {
    public CountResult countResult;
  }
}
