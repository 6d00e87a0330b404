/*
 * Holds copy flags plus the new parent's int id and a target name. It is not a ValueClass.
 */
namespace JalteTia.IndexServer
{
  public class CopyOptions
  {
    public bool copyOnlyBaseElement;
    public bool copyStructuresAndDocuments;
    public bool keepCurrentNotes;
    public bool keepOriginalOwner;
    public bool keepReferences;
    public int newParentId;
    public string targetName;
  }
}
