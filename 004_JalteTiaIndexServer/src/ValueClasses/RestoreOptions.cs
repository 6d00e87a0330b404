/*
 * Gives restore settings: a minIDate string and a singleObject flag.
 */
namespace JalteTia.IndexServer
{
  public class RestoreOptions : ValueClass
  {
    public string minIDate;
    public bool singleObject;
  }
}
