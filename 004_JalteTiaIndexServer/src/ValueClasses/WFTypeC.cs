/*
 * Declares an empty class: no fields, methods or base type.
 */
namespace JalteTia.IndexServer
{
  public class WFTypeC
  {
  }
}
