using System.Collections.Generic;
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.MasterData {
	/// <summary>
	/// A keyword in a keyword tree. The children are wrapped on first use; UpdateBeforeCheckin
	/// writes the wrapped tree back into the core objects.
	/// </summary>
	public class FWKeyword : FWMasterDataBase {
		protected Keyword core;
		protected FWKeyword parentVal;
		protected List<FWKeyword> childrenVal;

		public FWKeyword(FWMasterDataInterface ifc, Keyword core, FWKeyword parent) : base(ifc) {
			this.core = core;
			this.parentVal = parent;
		}

		public Keyword Core {
			get { return core; }
		}

		public FWKeyword Parent {
			get { return parentVal; }
		}

		public string Id {
			get { return core.id; }
			set { core.id = value; }
		}

		public string Text {
			get { return core.text; }
			set { core.text = value; }
		}

		public List<FWKeyword> Children {
			get {
				if (childrenVal == null) {
					childrenVal = new List<FWKeyword>();
					foreach (Keyword child in core.children ?? new Keyword[0]) {
						childrenVal.Add(ifc.ClassFactory.NewFWKeyword(child, this));
					}
				}
				return childrenVal;
			}
		}

		/// <summary>Wraps the whole subtree.</summary>
		public void ReadAll() {
			foreach (FWKeyword child in Children) {
				child.ReadAll();
			}
		}

		public void UpdateBeforeCheckin() {
			if (childrenVal == null) {
				return;
			}
			List<Keyword> cores = new List<Keyword>();
			foreach (FWKeyword child in childrenVal) {
				child.UpdateBeforeCheckin();
				cores.Add(child.Core);
			}
			core.children = cores.ToArray();
		}
	}
}
