/*
 * Holds file names, a postbox user id and an inclDeputy flag.
 */
namespace JalteTia.IndexServer
{
  public class FindConfigFileInfo : ValueClass
  {
    public bool inclDeputy;
    public string[] names;
    public string postboxUserId;
  }
}
