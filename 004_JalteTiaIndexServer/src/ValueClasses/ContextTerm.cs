/*
 * Pairs a term with an int docNum and does not derive from ValueClass.
 */
namespace JalteTia.IndexServer
{
  public class ContextTerm
  {
    public int docNum;
    public string term;
  }
}
