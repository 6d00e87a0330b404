/*
 * Holds an ObleVanOpt entry as an int id with value and remark strings.
 */
namespace JalteTia.IndexServer
{
  public class ObleVanOpt : ValueClass
  {
    public int id;
    public string remark;
    public string value;
  }
}
