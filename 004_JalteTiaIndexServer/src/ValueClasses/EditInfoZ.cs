/*
 * bset holds bits such as EditInfoC.mbMaskNames, and sordZ pairs a SordZ with those bits.
 */
namespace JalteTia.IndexServer
{
  public class EditInfoZ : ValueClass
  {
    public long bset;
    public SordZ sordZ;

    public EditInfoZ()
    {
    }

    public EditInfoZ(long bset, SordZ sordZ)
    {
      this.bset = bset;
      this.sordZ = sordZ;
    }
  }
}
