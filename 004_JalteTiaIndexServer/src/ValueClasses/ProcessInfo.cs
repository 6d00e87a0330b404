/*
 * Bundles the settings for a processing run: delete status, error mode and several bool switches,
 * a LockZ, a procMsgs string array with a procMsgMax int, and one nested object per kind of work
 * (ACL, copy, count, full text, storage move, replication set, script), each null unless assigned.
 */
namespace JalteTia.IndexServer
{
  public class ProcessInfo : ValueClass
  {
    public int delStatus;
    public string desc;
    public int errorMode;
    public bool forceOperation;
    public bool ignoreDocuments;
    public bool ignoreStructures;
    public bool inclReferences;
    public LockZ lockZ;
    public ProcessAcl procAcl;
    public ProcessCopyElements procCopyElements;
    public ProcessCountElements procCountElem;
    public ProcessFulltext procFulltext;
    public ProcessMoveDocumentsToStoragePath procMoveDocumentsToStoragePath;
    public int procMsgMax;
    public string[] procMsgs;
    public ProcessReplSet procReplSet;
    public ProcessScript procScript;
  }
}
