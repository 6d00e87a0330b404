/*
 * Holds lnMemo. Of Alert's string fields, only memo has a matching ln field.
 */
namespace JalteTia.IndexServer
{
  public class AlertDataC
  {
    public int lnMemo;
  }
}
