/*
 * Records one report entry: an action as string and number, a time both as int and as an Iso
 * string, user id and name, object and session numbers, text, a comment and two extra ints.
 */
namespace JalteTia.IndexServer
{
  public class ReportInfo : ValueClass
  {
    public string action;
    public int actionNo;
    public int actTime;
    public string actTimeISO;
    public string comment;
    public int extra1;
    public int extra2;
    public string id;
    public int objId;
    public int sessionNo;
    public string text;
    public int userId;
    public string userName;
  }
}
