/*
 * Holds a note search term and an int type.
 */
namespace JalteTia.IndexServer
{
  public class FindByNotes : ValueClass
  {
    public string term;
    public int type;
  }
}
