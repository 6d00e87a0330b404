/*
 * Lists replication sets to add, and, set or subtract, each as an IdName array.
 */
namespace JalteTia.IndexServer
{
  public class ProcessReplSet : ValueClass
  {
    public IdName[] addReplSets;
    public IdName[] andReplSets;
    public IdName[] setReplSets;
    public IdName[] subReplSets;
  }
}
