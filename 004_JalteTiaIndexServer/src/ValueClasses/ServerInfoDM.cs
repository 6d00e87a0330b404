/*
 * Describes document-store settings: backup and basis store id arrays, a restore store id, store
 * and proxy modes, and a blackening flag.
 */
namespace JalteTia.IndexServer
{
  public class ServerInfoDM : ValueClass
  {
    public int[] backupStoreIds;
    public int[] basisStoreIds;
    public bool blackeningEnabled;
    public int proxyMode;
    public int restoreStoreId;
    public int storeMode;
  }
}
