/*
 * Adds nothing to MapDomainDataC, so its only field is the inherited lnName.
 */
namespace JalteTia.IndexServer
{
  public class MapDomainC : MapDomainDataC
  {
  }
}
