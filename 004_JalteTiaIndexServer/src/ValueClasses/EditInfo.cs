/*
 * Bundles one sord with its document, mask, keywords, notes and sord types, plus several IdName
 * lists.
 */
namespace JalteTia.IndexServer
{
  public class EditInfo : ValueClass
  {
    public IdName[] docTemplates;
    public Document document;
    public Keyword[] keywords;
    public IdName[] markerNames;
    public DocMask mask;
    public MaskName[] maskNames;
    public Note[] notes;
    public IdName[] pathNames;
    public IdName[] replNames;
    public Sord sord;
    public SordType[] sordTypes;
  }
}
