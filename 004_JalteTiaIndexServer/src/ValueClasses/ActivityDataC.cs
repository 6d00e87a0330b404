/*
 * Holds an int for most string fields of Activity, each named ln plus the field's name.
 * receiverName and senderName have none, and neither do the int fields.
 */
namespace JalteTia.IndexServer
{
  public class ActivityDataC
  {
    public int lnBackAt;
    public int lnBackMode;
    public int lnComment;
    public int lnDestination;
    public int lnDueDateIso;
    public int lnFileName;
    public int lnGuid;
    public int lnName;
    public int lnObjGuid;
    public int lnProject;
    public int lnRevVers;
    public int lnSentAtIso;
    public int lnSentMode;
    public int lnTStamp;
    public int lnUd0;
    public int lnUd1;
    public int lnUd2;
    public int lnUd3;
    public int lnUd4;
    public int lnUd5;
    public int lnUd6;
    public int lnUd7;
    public int lnUd8;
    public int lnUd9;
  }
}
