/*
 * A ValueClass subtype of six public fields: four strings, two ints.
 */
namespace JalteTia.IndexServer
{
  public class WFVersion : ValueClass
  {
    public string comment;
    public string createDateIso;
    public int id;
    public int userId;
    public string userName;
    public string version;
  }
}
