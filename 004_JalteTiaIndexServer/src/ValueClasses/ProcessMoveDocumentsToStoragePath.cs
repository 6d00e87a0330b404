/*
 * Names a target storage path through a single pathId string.
 */
namespace JalteTia.IndexServer
{
  public class ProcessMoveDocumentsToStoragePath : ValueClass
  {
    public string pathId;
  }
}
