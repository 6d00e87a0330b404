/*
 * Stores a RenmeRio entry as ixId, name and value strings.
 */
namespace JalteTia.IndexServer
{
  public class RenmeRio : ValueClass
  {
    public string ixId;
    public string name;
    public string value;
  }
}
