/*
 * Names a user by id and name, with type and two flags ints.
 */
namespace JalteTia.IndexServer
{
  public class UserName : ValueClass
  {
    public int flags;
    public int flags2;
    public int id;
    public string name;
    public int type;
  }
}
