/*
 * Implements IXServerEvents by forwarding every call to a remote side through an
 * IxDataStreamClient. Each method packs its arguments into a matching method object, passes it to
 * sendReceive, and casts the reply back to that same type. A non-null exception text in the reply
 * is rethrown here as an IOException. Otherwise the reply's return field, if there is one, is
 * handed back. The only state kept between calls is the client in sr.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {

public class IxDataStreamStubIXServerEvents : IXServerEvents {
  /// <summary>
  /// Every call goes through this one client; the stub adds no locking of its own.
  /// </summary>
  public IxDataStreamClient sr;
  public IxDataStreamStubIXServerEvents( IxDataStreamClient sr ) {
    this.sr = sr;
  }

  /// <summary>
  /// Every event method passes through here, so a subclass that overrides it can reroute or inspect
  /// all traffic without touching the per-event methods.
  /// </summary>
  public virtual IxDataStream.Method sendReceive( IxDataStream.Method m ) {
    return sr.sendReceive(m);
  }
  /// <summary>
  /// Returns the string taken from the reply; the remote failure text becomes the IOException
  /// message unchanged.
  /// </summary>
  public virtual String getAppInfo( IXServerEventsContext ec ) {
    IxDataStreamMethodIXServerEventsGetAppInfo m = new IxDataStreamMethodIXServerEventsGetAppInfo();
    m.ec = ec;
    // The cast assumes the reply is the same method type that was sent; any other type throws
    // InvalidCastException before the exception check is reached.
    IxDataStreamMethodIXServerEventsGetAppInfo mr = (IxDataStreamMethodIXServerEventsGetAppInfo)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
    return mr.ixdatastreamMethodReturn;
  }
  /// <summary>
  /// The answer comes from the reply of a fresh round trip each time; nothing is cached, so
  /// repeated queries cost one exchange each.
  /// </summary>
  public virtual bool hasMethod( IXServerEventsContext ec, String methodName ) {
    IxDataStreamMethodIXServerEventsHasMethod m = new IxDataStreamMethodIXServerEventsHasMethod();
    m.ec = ec;
    m.methodName = methodName;
    IxDataStreamMethodIXServerEventsHasMethod mr = (IxDataStreamMethodIXServerEventsHasMethod)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
    return mr.ixdatastreamMethodReturn;
  }
  /// <summary>
  /// Void event: only the reply's exception text is read, so changes the remote handler makes to
  /// sord or the other arguments are not copied back into the caller's objects.
  /// </summary>
  public virtual void onBeforeCheckinSord( IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, SordZ sordZ, LockZ unlockZ ) {
    IxDataStreamMethodIXServerEventsOnBeforeCheckinSord m = new IxDataStreamMethodIXServerEventsOnBeforeCheckinSord();
    m.ec = ec;
    m.sord = sord;
    m.sordDB = sordDB;
    m.parentSord = parentSord;
    m.sordZ = sordZ;
    m.unlockZ = unlockZ;
    IxDataStreamMethodIXServerEventsOnBeforeCheckinSord mr = (IxDataStreamMethodIXServerEventsOnBeforeCheckinSord)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// Sends the same six arguments as the before-checkin event, including sordDB and parentSord
  /// beside sord.
  /// </summary>
  public virtual void onAfterCheckinSord( IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, SordZ sordZ, LockZ unlockZ ) {
    IxDataStreamMethodIXServerEventsOnAfterCheckinSord m = new IxDataStreamMethodIXServerEventsOnAfterCheckinSord();
    m.ec = ec;
    m.sord = sord;
    m.sordDB = sordDB;
    m.parentSord = parentSord;
    m.sordZ = sordZ;
    m.unlockZ = unlockZ;
    IxDataStreamMethodIXServerEventsOnAfterCheckinSord mr = (IxDataStreamMethodIXServerEventsOnAfterCheckinSord)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// Like the sord checkin events but also sends doc, placed after parentSord.
  /// </summary>
  public virtual void onBeforeCheckinDocEnd( IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, Document doc, SordZ sordZ, LockZ unlockZ ) {
    IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd m = new IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd();
    m.ec = ec;
    m.sord = sord;
    m.sordDB = sordDB;
    m.parentSord = parentSord;
    m.doc = doc;
    m.sordZ = sordZ;
    m.unlockZ = unlockZ;
    IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd mr = (IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// Sends the same seven arguments as onBeforeCheckinDocEnd.
  /// </summary>
  public virtual void onAfterCheckinDocEnd( IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, Document doc, SordZ sordZ, LockZ unlockZ ) {
    IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd m = new IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd();
    m.ec = ec;
    m.sord = sord;
    m.sordDB = sordDB;
    m.parentSord = parentSord;
    m.doc = doc;
    m.sordZ = sordZ;
    m.unlockZ = unlockZ;
    IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd mr = (IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// The argument order here puts parentSord before sord, unlike the checkin events, and adds
  /// delOpts.
  /// </summary>
  public virtual void onBeforeDeleteSord( IXServerEventsContext ec, Sord parentSord, Sord sord, LockZ unlockZ, DeleteOptions delOpts ) {
    IxDataStreamMethodIXServerEventsOnBeforeDeleteSord m = new IxDataStreamMethodIXServerEventsOnBeforeDeleteSord();
    m.ec = ec;
    m.parentSord = parentSord;
    m.sord = sord;
    m.unlockZ = unlockZ;
    m.delOpts = delOpts;
    IxDataStreamMethodIXServerEventsOnBeforeDeleteSord mr = (IxDataStreamMethodIXServerEventsOnBeforeDeleteSord)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// Also forwards ret, the result of the delete, so the remote handler can act on it.
  /// </summary>
  public virtual void onAfterDeleteSord( IXServerEventsContext ec, Sord parentSord, Sord sord, LockZ unlockZ, DeleteOptions delOpts, bool ret ) {
    IxDataStreamMethodIXServerEventsOnAfterDeleteSord m = new IxDataStreamMethodIXServerEventsOnAfterDeleteSord();
    m.ec = ec;
    m.parentSord = parentSord;
    m.sord = sord;
    m.unlockZ = unlockZ;
    m.delOpts = delOpts;
    m.ret = ret;
    IxDataStreamMethodIXServerEventsOnAfterDeleteSord mr = (IxDataStreamMethodIXServerEventsOnAfterDeleteSord)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// Sends both the old and the new parent together with manSortIndex, an int that travels as
  /// given.
  /// </summary>
  public virtual void onBeforeRefSord( IXServerEventsContext ec, Sord parentSordOld, Sord parentSordNew, Sord sord, int manSortIndex ) {
    IxDataStreamMethodIXServerEventsOnBeforeRefSord m = new IxDataStreamMethodIXServerEventsOnBeforeRefSord();
    m.ec = ec;
    m.parentSordOld = parentSordOld;
    m.parentSordNew = parentSordNew;
    m.sord = sord;
    m.manSortIndex = manSortIndex;
    IxDataStreamMethodIXServerEventsOnBeforeRefSord mr = (IxDataStreamMethodIXServerEventsOnBeforeRefSord)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// Sends the same five arguments as onBeforeRefSord.
  /// </summary>
  public virtual void onAfterRefSord( IXServerEventsContext ec, Sord parentSordOld, Sord parentSordNew, Sord sord, int manSortIndex ) {
    IxDataStreamMethodIXServerEventsOnAfterRefSord m = new IxDataStreamMethodIXServerEventsOnAfterRefSord();
    m.ec = ec;
    m.parentSordOld = parentSordOld;
    m.parentSordNew = parentSordNew;
    m.sord = sord;
    m.manSortIndex = manSortIndex;
    IxDataStreamMethodIXServerEventsOnAfterRefSord mr = (IxDataStreamMethodIXServerEventsOnAfterRefSord)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// Identifies the node by the int nodeId alongside the whole workflow diagram.
  /// </summary>
  public virtual void onAfterEndEditWorkFlowNode( IXServerEventsContext ec, WFDiagram workflow, int nodeId, Sord sord, SordZ sordZ ) {
    IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode m = new IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode();
    m.ec = ec;
    m.workflow = workflow;
    m.nodeId = nodeId;
    m.sord = sord;
    m.sordZ = sordZ;
    IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode mr = (IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// The whole remiArray is sent in one message rather than one call per reminder.
  /// </summary>
  public virtual void onAfterCheckinReminder( IXServerEventsContext ec, Reminder[] remiArray, Sord sord, SordZ sordZ, LockZ unlockZ ) {
    IxDataStreamMethodIXServerEventsOnAfterCheckinReminder m = new IxDataStreamMethodIXServerEventsOnAfterCheckinReminder();
    m.ec = ec;
    m.remiArray = remiArray;
    m.sord = sord;
    m.sordZ = sordZ;
    m.unlockZ = unlockZ;
    IxDataStreamMethodIXServerEventsOnAfterCheckinReminder mr = (IxDataStreamMethodIXServerEventsOnAfterCheckinReminder)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
  /// <summary>
  /// One of only three methods here that return a value; the Any result is read from the reply only
  /// after the exception check passes.
  /// </summary>
  public virtual Any executeRegisteredFunction( IXServerEventsContext ec, String functionName, Any any ) {
    IxDataStreamMethodIXServerEventsExecuteRegisteredFunction m = new IxDataStreamMethodIXServerEventsExecuteRegisteredFunction();
    m.ec = ec;
    m.functionName = functionName;
    m.any = any;
    IxDataStreamMethodIXServerEventsExecuteRegisteredFunction mr = (IxDataStreamMethodIXServerEventsExecuteRegisteredFunction)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
    return mr.ixdatastreamMethodReturn;
  }
  /// <summary>
  /// Same pattern as onAfterEndEditWorkFlowNode, but without a node id.
  /// </summary>
  public virtual void onAfterStartWorkFlow( IXServerEventsContext ec, WFDiagram workflow, Sord sord, SordZ sordZ ) {
    IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow m = new IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow();
    m.ec = ec;
    m.workflow = workflow;
    m.sord = sord;
    m.sordZ = sordZ;
    IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow mr = (IxDataStreamMethodIXServerEventsOnAfterStartWorkFlow)sendReceive(m);
    if (mr.ixdatastreamMethodException != null) {
      throw new System.IO.IOException(mr.ixdatastreamMethodException);
    }
  }
}
}
