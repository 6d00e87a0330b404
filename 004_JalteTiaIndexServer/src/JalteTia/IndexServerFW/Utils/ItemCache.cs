using System;
using System.Collections.Generic;
using System.Threading;
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.Utils {

	/// <summary>
	/// A cached value with its expiry.
	/// </summary>
	public class ItemObj<T> {
		public readonly T Value;
		protected long bestBefore;

		public ItemObj(T value, long lifetimeTicks) {
			this.Value = value;
			this.bestBefore = DateTime.Now.Ticks + lifetimeTicks;
		}

		public bool Expired {
			get { return DateTime.Now.Ticks > bestBefore; }
		}
	}

	/// <summary>
	/// Items by key, each living lifetimeSeconds. A miss or an expired item calls ReadAll, which a
	/// subclass overrides to load the items from the server.
	/// </summary>
	public class ItemCache<T> where T : class {
		protected IXConnIXServicePortIF ix;
		protected long lifetimeTicks;
		protected ReaderWriterLock rwl = new ReaderWriterLock();
		protected Dictionary<string, ItemObj<T>> items = new Dictionary<string, ItemObj<T>>();

		public ItemCache(IXConnIXServicePortIF ix, int lifetimeSeconds) {
			this.ix = ix;
			this.lifetimeTicks = 10000000L * lifetimeSeconds;
		}

		public virtual T TryGetValue(string key) {
			T value = Lookup(key);
			if (value == null) {
				ReadAll();
				value = Lookup(key);
			}
			return value;
		}

		public T this[string key] {
			get { return TryGetValue(key); }
			set {
				rwl.AcquireWriterLock(-1);
				try {
					ProtectedPutUnsync(key, new ItemObj<T>(value, lifetimeTicks));
				} finally {
					rwl.ReleaseWriterLock();
				}
			}
		}

		protected T Lookup(string key) {
			rwl.AcquireReaderLock(-1);
			try {
				ItemObj<T> item;
				return items.TryGetValue(key, out item) && !item.Expired ? item.Value : null;
			} finally {
				rwl.ReleaseReaderLock();
			}
		}

		/// <summary>Loads items from the server; the base loads nothing.</summary>
		protected virtual void ReadAll() {
		}

		/// <summary>Stores an item; the caller holds the writer lock.</summary>
		protected void ProtectedPutUnsync(string key, ItemObj<T> item) {
			items[key] = item;
		}
	}
}
