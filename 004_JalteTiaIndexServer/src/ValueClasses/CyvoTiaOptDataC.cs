/*
 * Holds an int for each string field of CyvoTiaOpt, named ln plus that field.
 */
namespace JalteTia.IndexServer
{
  public class CyvoTiaOptDataC
  {
    public int lnRemark;
    public int lnValue;
  }
}
