/*
 * Wraps the WFNodeAssoc edges of a workflow, null until assigned.
 */
namespace JalteTia.IndexServer
{
  public class WFNodeMatrix : ValueClass
  {
    public WFNodeAssoc[] assocs;
  }
}
