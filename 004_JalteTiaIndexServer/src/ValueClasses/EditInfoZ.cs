namespace JalteTia.IndexServer
{
  public class EditInfoZ : ValueClass
  {
    public long bset;
    public SordZ sordZ;
  }
}
