/*
 * Derives from ValueClass and adds no fields or methods of its own.
 */
namespace JalteTia.IndexServer
{
  public class ValuesOfObjKeyOptions : ValueClass
  {
  }
}
