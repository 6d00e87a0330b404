/*
 * Holds a single long bset value, zero on a new instance.
 */
namespace JalteTia.IndexServer
{
  public class WFDiagramZ : ValueClass
  {
    public long bset;
  }
}
