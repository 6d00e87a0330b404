/*
 * Adds six GUID strings and lnAcl to the ln fields of DocMaskDataC.
 */
namespace JalteTia.IndexServer
{
  public class DocMaskC : DocMaskDataC
  {
    public string GUID_BASIC;
    public string GUID_CONTACT;
    public string GUID_EMAIL;
    public string GUID_FOLDER;
    public string GUID_SEARCH;
    public string GUID_STRUCTURE_ELEMENT;
    public int lnAcl;
  }
}
