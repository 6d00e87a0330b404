/*
 * Names the object whose documents are affected through one int objId.
 */
namespace JalteTia.IndexServer
{
  public class PhysDelDocs : ValueClass
  {
    public int objId;
  }
}
