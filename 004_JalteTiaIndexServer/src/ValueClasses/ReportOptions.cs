/*
 * Combines a ReportErpCode array with a ReportModeZ mode object.
 */
namespace JalteTia.IndexServer
{
  public class ReportOptions : ValueClass
  {
    public ReportErpCode[] erpCodes;
    public ReportModeZ mode;
  }
}
