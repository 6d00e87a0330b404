/*
 * Describes a font: face name, height, escapement, colour as one RGB int, and style flags.
 */
namespace JalteTia.IndexServer
{
  public class FontInfo
  {
    public bool bold;
    public int escapement;
    public string faceName;
    public int height;
    public bool heightPerCell;
    public bool italic;
    public int RGB;
    public bool strikeOut;
    public bool underline;
  }
}
