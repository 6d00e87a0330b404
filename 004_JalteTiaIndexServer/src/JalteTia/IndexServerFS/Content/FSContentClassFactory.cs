/*
 * Supplies FSDocVersion, FSDocument and FSDownloadManager objects where the FW content base asks
 * for FW types. Each factory method casts the inherited ifc back to FSContentInterface, the type
 * the constructor accepts.
 */
using JalteTia.IndexServerFW.Content;
using JalteTia.IndexServer;
namespace JalteTia.IndexServerFS.Content
{
	public class FSContentClassFactory : FWContentClassFactory
	{
		public FSContentClassFactory(FSContentInterface ifc) : base(ifc)
		{
		}
		public override FWDocVersion NewDocVersion(DocVersion dv, FWSord sord, FWDocVersionType type)
		{
			return new FSDocVersion((FSContentInterface)ifc, dv, sord, type);
		}
		public override FWDocument NewDocument(Sord sord)
		{
			return new FSDocument((FSContentInterface)ifc, sord);
		}
		public override FWDownloadManager NewDownloadManager(string workDir, int lifetimeSeconds)
		{
			return new FSDownloadManager((FSContentInterface)ifc, workDir, lifetimeSeconds);
		}
	}
}
