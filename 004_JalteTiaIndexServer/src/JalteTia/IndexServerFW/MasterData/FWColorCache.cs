using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Utils;

namespace JalteTia.IndexServerFW.MasterData {

	/// <summary>
	/// Liest alle verfügbaren Farben und kann innerhalb des lifetimeSeconds wieder benutzt werden.
	/// </summary>
	public class FWColorCache : FWMasterDataBase {

		protected FWColor[] resultCache;
		private FWColor defaultColor;
		private int maxId;
		protected long bestBefore;
		protected int lifetimeSeconds;

		public FWColorCache(FWMasterDataInterface ifc, int lifetimeSeconds) : base(ifc) {
			this.lifetimeSeconds = lifetimeSeconds;
		}

		protected void ensureCache() {
			if (resultCache == null || System.DateTime.Now.Ticks > bestBefore) {
				ColorData[] ad = this.ifc.Conn.Ix.checkoutColors(LockC.NO);
				this.maxId = 0;
				foreach (ColorData c in ad) {
					if (c.id > maxId) {
						maxId = c.id;
					}
				}
				// Caps the lookup array at 1001 slots; colours with larger ids are not stored but
				// still become the default if id is 0.
				if (maxId > 1000) {
					maxId = 1000;
				}
				// Array indexed directly by colour id, so ids 0 to maxId are looked up without a
				// search.
				resultCache = new FWColor[maxId + 1];
				foreach (ColorData c in ad) {
					FWColor fwColor = ifc.ClassFactory.NewFWColor(c);
					if (fwColor.Id == 0) {
						this.defaultColor = fwColor;
					}
					if (fwColor.Id >= 0 && fwColor.Id <= maxId) {
						this.resultCache[fwColor.Id] = fwColor;
					}
				}
				this.bestBefore = System.DateTime.Now.Ticks + (10000000L * this.lifetimeSeconds);
			}
		}

		/// <summary>
		/// Ruft die <see cref="FWColor"/> auf, die dieselbe id hat, wie gesucht. Wenn keine
		/// Farbe gefunden wird, wird eine Default-Farbe zurückgeliefert.
		/// </summary>
		/// <param name="id">Die ids starten bei 0 und gehen höchstens bis 1000.</param>
		/// <returns>Passende <see cref="FWColor"/> oder die Default-Farbe (id 0), wenn die Farbe nicht vorhanden ist.</returns>
		public FWColor ColorById(int id) {
			ensureCache();
			// Missing, negative or over-range ids fall back to the id 0 colour, which is null if
			// the server sends none.
			if (id >= 0 && id <= maxId && this.resultCache[id] != null) {
				return resultCache[id];
			}
			return this.defaultColor;
		}

		/// <summary>Den Caches Invalidieren. Beim nächsten Zugriff wird der Cache neu aufgebaut.</summary>
		public void Invalidate() {
			this.resultCache = null;
		}

	}
}
