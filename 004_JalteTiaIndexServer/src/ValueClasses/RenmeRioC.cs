/*
 * Adds nothing to RenmeRioDataC, inheriting its three int fields.
 */
namespace JalteTia.IndexServer
{
  public class RenmeRioC : RenmeRioDataC
  {
  }
}
