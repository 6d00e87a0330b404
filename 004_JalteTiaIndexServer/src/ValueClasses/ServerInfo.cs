/*
 * Describes a server: database engine and version strings, a License, the index servers per
 * archive, and a replication server id.
 */
namespace JalteTia.IndexServer
{
  public class ServerInfo : ValueClass
  {
    public string databaseEngine;
    public IndexServerForArchive[] indexServers;
    public License license;
    public string replProcessOnServerId;
    public string version;
  }
}
