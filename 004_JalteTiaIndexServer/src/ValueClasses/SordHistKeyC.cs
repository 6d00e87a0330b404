/*
 * Adds nothing to ObjHistKeyC, inheriting its four int fields.
 */
namespace JalteTia.IndexServer
{
  public class SordHistKeyC : ObjHistKeyC
  {
  }
}
