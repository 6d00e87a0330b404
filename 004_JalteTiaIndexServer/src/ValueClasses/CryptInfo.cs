/*
 * Holds an int id together with keyInfo, name and pwd strings for one entry.
 */
namespace JalteTia.IndexServer
{
  public class CryptInfo : ValueClass
  {
    public int id;
    public string keyInfo;
    public string name;
    public string pwd;
  }
}
