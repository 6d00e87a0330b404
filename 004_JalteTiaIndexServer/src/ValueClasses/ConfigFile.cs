/*
 * Describes one config file or directory, with its content in fileData and its size as a long.
 */
namespace JalteTia.IndexServer
{
  public class ConfigFile : ValueClass
  {
    public string dir;
    public FileData fileData;
    public bool isDirectory;
    public string lastModifiedISO;
    public string name;
    public long size;
    public string uploadResult;
    public string url;
  }
}
