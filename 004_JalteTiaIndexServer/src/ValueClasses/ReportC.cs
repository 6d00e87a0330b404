/*
 * Holds two int fields, lnId and lnText, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class ReportC
  {
    public int lnId;
    public int lnText;
  }
}
