/*
 * Adds lnAcl to the ln fields of DocMaskLineDataC.
 */
namespace JalteTia.IndexServer
{
  public class DocMaskLineC : DocMaskLineDataC
  {
    public int lnAcl;
  }
}
