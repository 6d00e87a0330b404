/*
 * Holds two int fields, lnOptVal and lnRemark, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class RenmeRio_oldC
  {
    public int lnOptVal;
    public int lnRemark;
  }
}
