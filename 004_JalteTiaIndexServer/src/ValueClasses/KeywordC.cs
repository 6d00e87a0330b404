namespace JalteTia.IndexServer
{
  public class KeywordC
  {
    /// <summary>All members, for editing a keyword tree.</summary>
    public static readonly KeywordZ mbEdit = new KeywordZ { bset = -1 };

    public int lnId;
    public int lnRootId;
    public int lnText;
  }
}
