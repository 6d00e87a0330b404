/*
 * Names a replication set by id, name and desc, with image, mobile ints and a stamp.
 */
namespace JalteTia.IndexServer
{
  public class ReplSetName : ValueClass
  {
    public string desc;
    public int id;
    public int image;
    public int mobile;
    public string name;
    public string TStamp;
  }
}
