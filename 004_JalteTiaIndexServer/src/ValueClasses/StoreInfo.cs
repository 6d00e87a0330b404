/*
 * Describes one store: id, name and create and update dates, its dir, full-text and preview dirs,
 * flags and scatter ints, and a stdPath flag.
 */
namespace JalteTia.IndexServer
{
  public class StoreInfo : ValueClass
  {
    public string createDateISO;
    public string dir;
    public int flags;
    public string fulltextDir;
    public int id;
    public string name;
    public string previewDir;
    public int scatter;
    public bool stdPath;
    public string updateDateISO;
  }
}
