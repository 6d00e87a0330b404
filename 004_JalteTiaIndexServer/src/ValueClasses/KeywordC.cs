namespace JalteTia.IndexServer
{
  public class KeywordC
  {
    public int lnId;
    public int lnRootId;
    public int lnText;
  }
}
