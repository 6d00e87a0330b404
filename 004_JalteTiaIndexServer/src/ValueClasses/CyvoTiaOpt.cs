/*
 * Holds an int id together with remark and value strings.
 */
namespace JalteTia.IndexServer
{
  public class CyvoTiaOpt : ValueClass
  {
    public int id;
    public string remark;
    public string value;
  }
}
