/*
 * Holds one activity record as plain public fields, with changedMembers inherited from ValueClass.
 * It has no constructor or logic, so every string field is null and every int field is zero until
 * it is set. The ten fields ud0 to ud9 sit at the end.
 */
namespace JalteTia.IndexServer
{
  public class Activity : ValueClass
  {
    public string backAt;
    public string backMode;
    public string comment;
    public string destination;
    public string dueDateIso;
    public string fileName;
    public string guid;
    public string name;
    public string objGuid;
    public int prio;
    public string project;
    public int receiverId;
    public string receiverName;
    public string revVers;
    public int senderId;
    public string senderName;
    public string sentAtIso;
    public string sentMode;
    public string TStamp;
    public string ud0;
    public string ud1;
    public string ud2;
    public string ud3;
    public string ud4;
    public string ud5;
    public string ud6;
    public string ud7;
    public string ud8;
    public string ud9;
  }
}
