/*
 * Attaches an image to a note through a FileData object and a file name.
 */
namespace JalteTia.IndexServer
{
  public class NoteImage
  {
    public FileData fileData;
    public string fileName;
  }
}
