/*
 * Records a reminder on an object: create, due and prompt dates in strings named Iso, sender and
 * receiver as id plus name pairs, lock fields, a priority int, the object's id, guid and type, and
 * two notify flags.
 */
namespace JalteTia.IndexServer
{
  public class Reminder : ValueClass
  {
    public string createDateIso;
    public bool deleted;
    public string desc;
    public string dueDateIso;
    public int id;
    public int lockId;
    public string lockName;
    public string name;
    public bool notifyOnDelete;
    public bool notifyOnView;
    public string objGuid;
    public int objId;
    public int objType;
    public int prio;
    public string promptDateIso;
    public int receiverId;
    public string receiverName;
    public int senderId;
    public string senderName;
  }
}
