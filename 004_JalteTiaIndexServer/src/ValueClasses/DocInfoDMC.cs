/*
 * Holds an int for each string field of DocInfoDM, named ln plus that field. There are ten, one
 * for each string there.
 */
namespace JalteTia.IndexServer
{
  public class DocInfoDMC
  {
    public int lnCreateDateIso;
    public int lnExt;
    public int lnExtOrig;
    public int lnFclip;
    public int lnFulltextContentTStamp;
    public int lnGuid;
    public int lnLastAccessIso;
    public int lnLastUpdateIso;
    public int lnMd5;
    public int lnPreviewExt;
  }
}
