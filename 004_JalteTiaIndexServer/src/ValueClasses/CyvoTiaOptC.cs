/*
 * Adds nothing to the lnRemark and lnValue fields of CyvoTiaOptDataC.
 */
namespace JalteTia.IndexServer
{
  public class CyvoTiaOptC : CyvoTiaOptDataC
  {
  }
}
