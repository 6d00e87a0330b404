/*
 * Wraps a CopyOptions object for a copy step, null until assigned.
 */
namespace JalteTia.IndexServer
{
  public class ProcessCopyElements : ValueClass
  {
    public CopyOptions copyOptions;
  }
}
