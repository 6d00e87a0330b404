/*
 * Links an object id to a dw int array that stays null until set.
 */
namespace JalteTia.IndexServer
{
  public class ReplSet : ValueClass
  {
    public int[] dw;
    public int objId;
  }
}
