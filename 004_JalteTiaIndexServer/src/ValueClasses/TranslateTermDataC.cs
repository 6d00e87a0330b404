/*
 * Holds eleven int fields, one per slot in TranslateTermData: lnGuid, lnLang1 to lnLang9 and
 * lnTStamp, each zero until set.
 */
namespace JalteTia.IndexServer
{
  public class TranslateTermDataC
  {
    public int lnGuid;
    public int lnLang1;
    public int lnLang2;
    public int lnLang3;
    public int lnLang4;
    public int lnLang5;
    public int lnLang6;
    public int lnLang7;
    public int lnLang8;
    public int lnLang9;
    public int lnTStamp;
  }
}
