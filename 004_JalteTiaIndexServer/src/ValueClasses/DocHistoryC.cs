/*
 * Holds an int for each string field of DocHistory, named ln plus that field.
 */
namespace JalteTia.IndexServer
{
  public class DocHistoryC
  {
    public int lnComment;
    public int lnDocMD5;
    public int lnGuid;
    public int lnTStamp;
    public int lnVersion;
  }
}
