/*
 * Holds mask settings as bools and ints, among them separate flags for document, folder and search
 * masks.
 */
namespace JalteTia.IndexServer
{
  public class DocMaskDetails : ValueClass
  {
    public int archivingMode;
    public bool createIndexPath;
    public bool createIndexReferencesPaths;
    public bool documentMask;
    public int encryptionSet;
    public bool folderMask;
    public bool fulltext;
    public bool searchMask;
    public int sortOrder;
  }
}
