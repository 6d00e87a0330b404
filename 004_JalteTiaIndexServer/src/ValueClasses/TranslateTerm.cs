/*
 * Stores a translated term as parallel langs and termLangs string arrays, with guid, stamp and
 * deleted flag.
 */
namespace JalteTia.IndexServer
{
  public class TranslateTerm : ValueClass
  {
    public bool deleted;
    public string guid;
    public string[] langs;
    public string[] termLangs;
    public string tStamp;
  }
}
