/*
 * Carries session options as a KeyValue array, null until assigned.
 */
namespace JalteTia.IndexServer
{
  public class SessionOptions : ValueClass
  {
    public KeyValue[] options;
  }
}
