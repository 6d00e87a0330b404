/*
 * Holds one int field, lnTermLang, zero by default.
 */
namespace JalteTia.IndexServer
{
  public class TranslateTermC
  {
    public int lnTermLang;
  }
}
