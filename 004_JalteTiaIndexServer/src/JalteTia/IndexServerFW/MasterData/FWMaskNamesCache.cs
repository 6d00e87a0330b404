using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Utils;

namespace JalteTia.IndexServerFW.MasterData {

	public class FWMaskNamesCache : FWMasterDataBase {

		protected FWResultCacheList<MaskName> resultCache;
		protected long bestBefore;
		protected int lifetimeSeconds;

		public FWMaskNamesCache(FWMasterDataInterface ifc, int lifetimeSeconds) : base(ifc) {
			this.lifetimeSeconds = lifetimeSeconds;
		}

		protected void ensureCache() {
			// Rebuilds when never loaded, invalidated, or past its expiry; DateTime ticks are 100
			// ns.
			if (resultCache == null || System.DateTime.Now.Ticks > bestBefore) {
				resultCache = new FWResultCacheList<MaskName>();
				// Mask names come from a createSord call, which returns them along with an empty
				// new Sord.
				MaskName[] maskNames = ifc.Conn.Ix.createSord(null, null, new EditInfoZ(1, new SordZ(0))).maskNames;
				foreach (MaskName mn in maskNames) {
					this.resultCache.List.Add(mn);
				}
				// 10,000,000 ticks per second; with 300 seconds the cache lives 3,000,000,000
				// ticks.
				bestBefore = System.DateTime.Now.Ticks + (10000000L * lifetimeSeconds);
			}
		}

		/// <summary>Die übergebenen Suchparameter filtern...</summary>
		/// <param name="searchExpr"> Die Mask muss exakt so heissen. Null bedeutet keine Einschränkung des Namens.</param>
		/// <param name="inclDocumentMasks">-1= egal, 0=Masken, die keine Dokumentenmasken sind, 1=Masken, die Dokumentenmasken sind </param>
		/// <param name="inclFolderMasks">-1= egal, 0=Masken, die keine Ordnermasken sind, 1=Masken, die Ordnermasken sind</param>
		/// <param name="inclSearchMasks">-1= egal, 0=Masken, die keine Suchmasken sind, 1=Masken, die Suchmasken sind</param>
		/// <returns>Liste der gefundenen Masken</returns>
		public IResultCache<MaskName> Find(string searchExpr, int inclDocumentMasks, int inclFolderMasks, int inclSearchMasks) {
			ensureCache();
			// Name matching is case-insensitive and exact; null or empty matches every name.
			searchExpr = searchExpr != null ? searchExpr.ToLower() : null;
			System.Collections.Generic.List<MaskName> lst = new System.Collections.Generic.List<MaskName>();
			foreach (MaskName mn in resultCache.List) {
				// Each flag: -1 ignores the property, 1 requires it, any other value requires its
				// absence.
				if (inclDocumentMasks == -1 || mn.documentMask == (inclDocumentMasks == 1)) {
					if (inclFolderMasks == -1 || mn.folderMask == (inclFolderMasks == 1)) {
						if (inclSearchMasks == -1 || mn.searchMask == (inclSearchMasks == 1)) {
							if (searchExpr == null || searchExpr.Length == 0 || searchExpr.Equals(mn.name.ToLower())) {
								lst.Add(mn);
							}
						}
					}
				}
			}
			return new FWResultCacheList<MaskName>(lst);
		}

		/// <summary>
		/// Holt alle Masken.
		/// </summary>
		public IResultCache<MaskName> All {
			get {
				ensureCache();
				// Returns the shared cached list itself, not a copy.
				return this.resultCache;
			}
		}

		/// <summary>Den Caches Invalidieren. Beim nächsten Zugriff wird der Cache neu aufgebaut.</summary>
		public void Invalidate() {
			this.resultCache = null;
		}

	}
}
