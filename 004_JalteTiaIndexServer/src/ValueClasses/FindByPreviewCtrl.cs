/*
 * Holds file extensions and two bool preview flags.
 */
namespace JalteTia.IndexServer
{
  public class FindByPreviewCtrl
  {
    public string[] fileExtensions;
    public bool previewAvailable;
    public bool previewError;
  }
}
