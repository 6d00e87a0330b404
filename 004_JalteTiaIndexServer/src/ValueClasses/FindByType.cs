/*
 * Selects types by ids, names or extensions, with bool flags for documents and for structures.
 */
namespace JalteTia.IndexServer
{
  public class FindByType : ValueClass
  {
    public bool typeDocuments;
    public string[] typeExtensions;
    public int[] typeIDs;
    public string[] typeNames;
    public bool typeStructures;
  }
}
