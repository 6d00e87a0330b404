namespace JalteTia.IndexServer
{
  public class EditInfoC
  {
    /// <summary>Bit asking for the mask names.</summary>
    public const long mbMaskNames = 1;
    public static readonly EditInfoZ mbSord = new EditInfoZ(2, SordC.mbAll);
  }
}
