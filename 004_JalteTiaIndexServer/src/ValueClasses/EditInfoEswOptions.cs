/*
 * Holds a single int named reserved and derives from no base class.
 */
namespace JalteTia.IndexServer
{
  public class EditInfoEswOptions
  {
    public int reserved;
  }
}
