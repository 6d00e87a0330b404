/*
 * Groups one field per search kind plus findOptions, each a separate object that stays null until
 * set. FindDirect, FindByFulltextCtrl and FindByPreviewCtrl are not ValueClass types, so they
 * carry no changedMembers.
 */
namespace JalteTia.IndexServer
{
  public class FindInfo : ValueClass
  {
    public FindByAcl findByAcl;
    public FindByFulltext findByFulltext;
    public FindByFulltextCtrl findByFulltextCtrl;
    public FindByIndex findByIndex;
    public FindByNotes findByNotes;
    public FindByPreviewCtrl findByPreviewCtrl;
    public FindByRegisteredFunction findByRegisteredFunction;
    public FindBySordHist findBySordHist;
    public FindByType findByType;
    public FindByVersion findByVersion;
    public FindChildren findChildren;
    public FindDirect findDirect;
    public FindOptions findOptions;
  }
}
