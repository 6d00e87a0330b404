/*
 * Holds ln int fields for most of DocMask's string fields. It also has lnInternalAcl and
 * lnRawPosInfo, which match no DocMask field.
 */
namespace JalteTia.IndexServer
{
  public class DocMaskDataC
  {
    public int lnBarcode;
    public int lnDAcl;
    public int lnGuid;
    public int lnIndex;
    public int lnInternalAcl;
    public int lnLifetime;
    public int lnName;
    public int lnRawPosInfo;
    public int lnText;
    public int lnTStamp;
  }
}
