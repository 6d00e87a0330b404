/*
 * Builds a keyword tree, since each Keyword's children array holds more Keyword nodes.
 */
namespace JalteTia.IndexServer
{
  public class Keyword : ValueClass
  {
    public bool add;
    public Keyword[] children;
    public bool enabled;
    public string id;
    public bool raw;
    public string text;
  }
}
