/*
 * Holds two int fields, lnOptKey and lnOptValue, zero by default.
 */
namespace JalteTia.IndexServer
{
  public class NoteTemplateDataC
  {
    public int lnOptKey;
    public int lnOptValue;
  }
}
