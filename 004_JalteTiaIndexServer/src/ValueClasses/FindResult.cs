namespace JalteTia.IndexServer
{
  /// <summary>
  /// Holds search results, with one array per result kind such as sords, tasks, workflows and
  /// config files. Beside them sit searchId, count, estimatedCount, moreResults and two break
  /// flags, one for timeout and one for total count.
  /// </summary>
  public class FindResult : ValueClass
  {
    public bool breakTimeout;
    public bool breakTotalCount;
    public ConfigFile[] configFiles;
    public int count;
    public int estimatedCount;
    public FindByFulltextCtrlResultItem[] fulltextCtrlResultItems;
    public FindByFulltextResultItem[] fulltextResultItems;
    public string[] ids;
    public bool moreResults;
    public ReportInfo[] reportInfos;
    public string searchId;
    public Sord[] sords;
    public UserTask[] tasks;
    public TranslateTerm[] translateTerms;
    public WFDiagram[] workflows;
  }
}
