/*
 * Holds one backup profile as public fields, with no constructor or logic beyond what ValueClass
 * provides.
 */
namespace JalteTia.IndexServer
{
  public class BackupProfile : ValueClass
  {
    public string name;
    public int nbOfDocsPerLoop;
    public int pathId;
    public int retention;
    public int slot;
    public string sqlDocSelect;
    public bool writeKeywording;
  }
}
