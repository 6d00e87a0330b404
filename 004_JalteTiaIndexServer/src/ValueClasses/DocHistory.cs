/*
 * Holds one document history row. Ids, flags, status, user and creation date are ints, while
 * version, comment, MD5 and timestamp are strings.
 */
namespace JalteTia.IndexServer
{
  public class DocHistory : ValueClass
  {
    public string comment;
    public int createDate;
    public int docId;
    public string docMD5;
    public int flags;
    public string guid;
    public int objId;
    public int sigId;
    public int status;
    public string tStamp;
    public int user;
    public string version;
  }
}
