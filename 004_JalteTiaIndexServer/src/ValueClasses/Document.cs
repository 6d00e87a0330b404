/*
 * Groups a string objId with two DocVersion arrays, docs and atts.
 */
namespace JalteTia.IndexServer
{
  public class Document : ValueClass
  {
    public DocVersion[] atts;
    public DocVersion[] docs;
    public string objId;
  }
}
