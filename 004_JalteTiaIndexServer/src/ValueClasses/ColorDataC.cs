/*
 * Adds four GUID string fields to the ln fields of ColorDataInternC.
 */
namespace JalteTia.IndexServer
{
  public class ColorDataC : ColorDataInternC
  {
    public string GUID_BLUE;
    public string GUID_GREEN;
    public string GUID_RED;
    public string GUID_SYSTEM;
  }
}
