namespace JalteTia.IndexServer
{
  public class AclItem : ValueClass
  {
    public int access;
    public IdName[] andGroups;
    public int id;
    public string name;
    public int type;
  }
}
