/*
 * Holds report search filters: dates as ISO strings, erpCodes as ints, plus timeout and
 * total-count limits.
 */
namespace JalteTia.IndexServer
{
  public class FindReportInfo : ValueClass
  {
    public string endDateIso;
    public int[] erpCodes;
    public string objId;
    public string orderBy;
    public string searchId;
    public string startDateIso;
    public int timeoutSeconds;
    public int totalCount;
    public string userId;
  }
}
