/*
 * Describes an entry type: id, name, file extensions, and three FileData icons for normal,
 * disabled and workflow use.
 */
namespace JalteTia.IndexServer
{
  public class SordType : ValueClass
  {
    public FileData disabledIcon;
    public string[] extensions;
    public FileData icon;
    public int id;
    public string name;
    public FileData workflowIcon;
  }
}
