/*
 * An empty class; its stream serializer reads and writes nothing for it.
 */
namespace JalteTia.IndexServer
{
  public class SortOrderC
  {
  }
}
