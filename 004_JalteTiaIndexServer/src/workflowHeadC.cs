namespace JalteTia.IndexServer
{
  /// <summary>
  /// Wire layout for this class is written by IxDataStreamSerializeWorkFlowHeadC; lnActServerId is
  /// only sent from stream version 7000000014 on.
  /// </summary>
  public class WorkFlowHeadC
  {

    /// <summary>the server that owns the workflow graph.</summary>
    public int lnActServerId;

    /// <summary>the workflow graph ID.</summary>
    public int lnGuid;

    /// <summary>the timestamp of the last creation or adaption operation of the workflow graph (seconds from midnight, January 1, 1970 GMT)</summary>
    public int lnTStamp;
  }
}
