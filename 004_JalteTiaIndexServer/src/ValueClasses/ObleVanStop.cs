/*
 * Wraps a single stopword string, null until assigned.
 */
namespace JalteTia.IndexServer
{
  public class ObleVanStop : ValueClass
  {
    public string stopword;
  }
}
