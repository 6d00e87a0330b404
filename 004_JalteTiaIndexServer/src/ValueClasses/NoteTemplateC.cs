/*
 * Holds two int fields, lnName and lnText, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class NoteTemplateC
  {
    public int lnName;
    public int lnText;
  }
}
