/*
 * Holds one ACL entry. The copy constructor takes changedMembers through the base and shares the
 * source's andGroups array instead of copying it.
 */
namespace JalteTia.IndexServer
{
  public class AclItem : ValueClass
  {
    public int access;
    public IdName[] andGroups;
    public int id;
    public string name;
    public int type;

    public AclItem()
    {
    }

    public AclItem(AclItem rhs) : base(rhs)
    {
      access = rhs.access;
      andGroups = rhs.andGroups;
      id = rhs.id;
      name = rhs.name;
      type = rhs.type;
    }
  }
}
