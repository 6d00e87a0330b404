/*
 * Holds index search fields. Ids and ISO dates are strings here, and objKeys is an ObjKey array.
 */
namespace JalteTia.IndexServer
{
  public class FindByIndex : ValueClass
  {
    public string acl;
    public string delDateIso;
    public string desc;
    public bool exactName;
    public string iDateIso;
    public string maskId;
    public string name;
    public ObjKey[] objKeys;
    public string ownerId;
    public string pathId;
    public string xDateIso;
  }
}
