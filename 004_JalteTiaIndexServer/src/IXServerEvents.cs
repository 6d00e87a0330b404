/*
 * Declares the callbacks an index server makes into a hosted event handler: before and after hooks
 * around checking in entries and documents and around deleting and referencing entries. It also
 * has hooks after a workflow node ends, after a reminder checkin and after a workflow starts, plus
 * one call for registered functions. Each call gets an IXServerEventsContext.
 */
namespace JalteTia.IndexServer
{
  /// <summary>
  /// Event handler the index server calls (through IxDataStreamStubIXServerEvents), served by an
  /// implementation hosted by IxDataStreamServer.
  /// </summary>
  public interface IXServerEvents
  {
    string getAppInfo(IXServerEventsContext ec);
    /// <summary>
    /// Lets the server ask whether the handler implements methodName.
    /// </summary>
    bool hasMethod(IXServerEventsContext ec, string methodName);
    void onBeforeCheckinSord(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, SordZ sordZ, LockZ unlockZ);
    void onAfterCheckinSord(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, SordZ sordZ, LockZ unlockZ);
    void onBeforeCheckinDocEnd(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, Document doc, SordZ sordZ, LockZ unlockZ);
    void onAfterCheckinDocEnd(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, Document doc, SordZ sordZ, LockZ unlockZ);
    void onBeforeDeleteSord(IXServerEventsContext ec, Sord parentSord, Sord sord, LockZ unlockZ, DeleteOptions delOpts);
    void onAfterDeleteSord(IXServerEventsContext ec, Sord parentSord, Sord sord, LockZ unlockZ, DeleteOptions delOpts, bool ret);
    void onBeforeRefSord(IXServerEventsContext ec, Sord parentSordOld, Sord parentSordNew, Sord sord, int manSortIndex);
    void onAfterRefSord(IXServerEventsContext ec, Sord parentSordOld, Sord parentSordNew, Sord sord, int manSortIndex);
    void onAfterEndEditWorkFlowNode(IXServerEventsContext ec, WFDiagram workflow, int nodeId, Sord sord, SordZ sordZ);
    void onAfterCheckinReminder(IXServerEventsContext ec, Reminder[] remiArray, Sord sord, SordZ sordZ, LockZ unlockZ);
    /// <summary>
    /// Takes and returns an Any, so one entry point serves every function registered by name.
    /// </summary>
    Any executeRegisteredFunction(IXServerEventsContext ec, string functionName, Any any);
    void onAfterStartWorkFlow(IXServerEventsContext ec, WFDiagram workflow, Sord sord, SordZ sordZ);
  }
}
