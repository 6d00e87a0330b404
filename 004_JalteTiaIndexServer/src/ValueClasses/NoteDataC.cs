/*
 * Holds four int fields, lnAcl, lnDesc, lnGuid and lnTStamp, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class NoteDataC
  {
    public int lnAcl;
    public int lnDesc;
    public int lnGuid;
    public int lnTStamp;
  }
}
