/*
 * Tracks one job: three long counters, start and end strings, a running flag, an expires value,
 * the last guid and id reached, a message, and nested CountResult and ProcessInfo objects that
 * stay null until assigned.
 */
namespace JalteTia.IndexServer
{
  public class JobState : ValueClass
  {
    public long countErrors;
    public long countEstimatedMax;
    public long countProcessed;
    public CountResult countResult;
    public long expires;
    public string jobEnd;
    public string jobGuid;
    public string jobName;
    public bool jobRunning;
    public string jobStart;
    public string lastGuid;
    public int lastID;
    public ProcessInfo procInfo;
    public string strMsg;
  }
}
