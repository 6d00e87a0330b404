/*
 * Adds nothing to ObjHistC, inheriting its six int fields.
 */
namespace JalteTia.IndexServer
{
  public class SordHistC : ObjHistC
  {
  }
}
