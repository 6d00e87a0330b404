/*
 * Pairs a note's text string with a FontInfo object describing its font.
 */
namespace JalteTia.IndexServer
{
  public class NoteText
  {
    public FontInfo fontInfo;
    public string text;
  }
}
