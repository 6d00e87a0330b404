/*
 * Wraps a list of cache look-up results behind the IResultCache interface.
 */
using System.Collections.Generic;

namespace JalteTia.IndexServerFW.Utils {

	/// <summary>A result of a cache look-up.</summary>
	public interface IResultCache<T> {
		List<T> List { get; }
	}

	public class FWResultCacheList<T> : IResultCache<T> {
		protected List<T> listVal;

		public FWResultCacheList() : this(new List<T>()) {
		}

		/// <summary>
		/// Keeps the caller's list itself rather than a copy, so later changes to that list show
		/// through List.
		/// </summary>
		public FWResultCacheList(List<T> list) {
			this.listVal = list;
		}

		public List<T> List {
			get { return listVal; }
		}
	}
}
