namespace JalteTia.IndexServer
{
  public class SordZ : ValueClass
  {
    public long bset;
  }
}
