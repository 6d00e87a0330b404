/*
 * Gives URL options: highlight terms, and a long offset and length.
 */
namespace JalteTia.IndexServer
{
  public class UrlParams : ValueClass
  {
    public string highlightTerms;
    public long length;
    public long offset;
  }
}
