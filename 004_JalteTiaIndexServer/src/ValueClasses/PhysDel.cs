/*
 * Records one physical deletion by guid, stamp string and an int type.
 */
namespace JalteTia.IndexServer
{
  public class PhysDel : ValueClass
  {
    public string guid;
    public string TStamp;
    public int type;
  }
}
