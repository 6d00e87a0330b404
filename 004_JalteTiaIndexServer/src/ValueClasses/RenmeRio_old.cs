/*
 * Holds an option number with optVal and remark strings.
 */
namespace JalteTia.IndexServer
{
  public class RenmeRio_old : ValueClass
  {
    public int optNo;
    public string optVal;
    public string remark;
  }
}
