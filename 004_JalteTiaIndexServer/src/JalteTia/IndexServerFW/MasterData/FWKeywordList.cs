using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Utils;
using System.Collections.Generic;

namespace JalteTia.IndexServerFW.MasterData {

	/// <summary>
	/// Erstellt einen Keyword-Baum (checkout!), durchsucht diesen, editiert ihn
	/// und checkt ihn ein. Wird über den <see cref="FWMasterDataInterface"/> erstellt.
	/// </summary>
	public class FWKeywordList : FWMasterDataBase {

		private KeywordList keywordListValue;
		private FWKeyword rootKeywordValue;

		public FWKeywordList(FWMasterDataInterface ifc, string keywordListId) : base(ifc) {
			Initialize(keywordListId);
		}

		public FWKeyword RootKeyword {
			get {
				return rootKeywordValue;
			}
		}

		private void Initialize(string keywordListId) {
			// Null or empty id starts a new, unsaved list instead of checking one out.
			if (keywordListId != null && keywordListId.Length != 0) {
				keywordListValue = ifc.Conn.Ix.checkoutKeywordList(keywordListId, KeywordC.mbEdit, 0, LockC.NO);
			} else {
				keywordListValue = new KeywordList();
			}
			// A synthetic root keyword stands for the list, with id and text both set to the list
			// id, so the tree can be handled uniformly.
			Keyword core = new Keyword();
			core.id = keywordListValue.id;
			core.text = keywordListValue.id;
			core.children = keywordListValue.children;
			rootKeywordValue = ifc.ClassFactory.NewFWKeyword(core, null);
		}

		public virtual string Id {
			set {
				// Keeps list id and root keyword id in step.
				keywordListValue.id = rootKeywordValue.Id = value;
			}
			get {
				return keywordListValue.id;
			}
		}

		public virtual string Name {
			set {
				rootKeywordValue.Text = value;
			}
			get {
				return rootKeywordValue.Text;
			}
		}

		/// <summary>
		/// Sucht nach allen Keywords die mit <code>keywordText</code> beginnen (Ignore Case).
		/// </summary>
		/// <param name="keywordText">Zu suchender Key</param>
		/// <returns>Liste der Keywords, die matchen</returns>
		public virtual List<FWKeyword> Find(string keywordText) {
			List<FWKeyword> ret = new System.Collections.Generic.List<FWKeyword>();
			// Loads the whole tree before searching so no children are missed.
			this.rootKeywordValue.ReadAll();
			// A null keywordText throws here; an empty one matches every keyword including the
			// root.
			InternalFindRecursive(this.rootKeywordValue, keywordText.ToLower(), ret);
			return ret;
		}

		protected virtual void InternalFindRecursive(FWKeyword kw, string keywordText, List<FWKeyword> ret) {
			if (kw.Text.ToLower().StartsWith(keywordText)) {
				ret.Add(kw);
			}
			foreach (FWKeyword kwChild in kw.Children) {
				InternalFindRecursive(kwChild, keywordText, ret);
			}
		}

		/// <summary>
		/// Keyword Liste für andere Benutzer sperren
		/// </summary>
		public virtual void Lock() {
			Conn.Ix.checkoutKeywords(new string[] { Id }, KeywordC.mbEdit, 0, LockC.IF_FREE);
		}

		/// <summary>Freie Rechte!</summary>
		/// <remarks>Setzt die Lockinformation zurück.</remarks>
		public virtual void Unlock() {
			Keyword core = new Keyword();
			core.id = Id;
			// Sends only the id with no children, so just the lock state is checked in.
			core.children = null;
			this.Conn.Ix.checkinKeywords(new Keyword[] { core }, LockC.IF_FREE);
		}

		public virtual void Checkin() {
			RootKeyword.UpdateBeforeCheckin();
			Conn.Ix.checkinKeywords(new Keyword[] { RootKeyword.Core }, LockC.YES);
			// Checks the list out again so the local tree reflects the server state after checkin.
			Initialize(keywordListValue.id);
		}
	}
}
