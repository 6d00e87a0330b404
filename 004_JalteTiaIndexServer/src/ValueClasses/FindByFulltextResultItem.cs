/*
 * Pairs one Sord with its relevance, field names and two summary strings.
 */
namespace JalteTia.IndexServer
{
  public class FindByFulltextResultItem
  {
    public string[] fieldNames;
    public int relevance;
    public Sord sord;
    public string summaryDesc;
    public string summaryFulltext;
  }
}
