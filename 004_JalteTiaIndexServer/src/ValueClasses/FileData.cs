/*
 * Pairs a content type string with the raw bytes of the data.
 */
namespace JalteTia.IndexServer
{
  public class FileData : ValueClass
  {
    public string contentType;
    public byte[] data;
  }
}
