/*
 * Adds nothing to ObjKeyDataC, inheriting its four int fields.
 */
namespace JalteTia.IndexServer
{
  public class ObjKeyC : ObjKeyDataC
  {
  }
}
