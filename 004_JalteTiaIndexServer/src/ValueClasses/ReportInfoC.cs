/*
 * Adds nothing to ReportC, inheriting lnId and lnText.
 */
namespace JalteTia.IndexServer
{
  public class ReportInfoC : ReportC
  {
  }
}
