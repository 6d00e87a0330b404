/*
 * Holds ln ints for DocMaskLine's string fields other than acl, plus lnInternalAcl.
 */
namespace JalteTia.IndexServer
{
  public class DocMaskLineDataC
  {
    public int lnComment;
    public int lnDefaultValue;
    public int lnExternalData;
    public int lnInternalAcl;
    public int lnKey;
    public int lnName;
  }
}
