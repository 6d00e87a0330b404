/*
 * Links entries through an id string and a linkId string.
 */
namespace JalteTia.IndexServer
{
  public class SordLink : ValueClass
  {
    public string id;
    public string linkId;
  }
}
