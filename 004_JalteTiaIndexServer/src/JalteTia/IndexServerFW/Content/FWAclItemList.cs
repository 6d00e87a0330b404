/*
 * Edits a Sord's ACL in place. Each change copies aclItems into a list, modifies it and writes a
 * new array back, so Items shows the latest state. The Add methods return this so calls can be
 * chained.
 */
using JalteTia.IndexServer;
using System.Collections.Generic;

namespace JalteTia.IndexServerFW.Content {

	public class FWAclItemList {

		private Sord _sord;

		public FWAclItemList(Sord sord) {
			this._sord = sord;
		}

		/// <summary>
		/// Appends without a duplicate check, so an existing entry with the same id stays next to
		/// the new one.
		/// </summary>
		public FWAclItemList Add(int id, int type, string name, int access) {
			AclItem ai = new AclItem();
			ai.id = id;
			ai.type = type;
			ai.name = name;
			ai.access = access;
			List<AclItem> aiList = new List<AclItem>(_sord.aclItems);
			aiList.Add(ai);
			_sord.aclItems = aiList.ToArray();
			return this;
		}

		public FWAclItemList AddUser(UserInfo ui, int access) {
			// AddUser writes entry type 1 and AddGroup writes type 0.
			return Add(ui.id, 1, ui.name, access);
		}

		public FWAclItemList AddGroup(UserInfo ui, int access) {
			return Add(ui.id, 0, ui.name, access);
		}

		/// <summary>
		/// The first element supplies the entry's id, type and name, and the rest become andGroups.
		/// For example, three users give one entry with two andGroups, and an empty array throws.
		/// </summary>
		public FWAclItemList AddAndGroup(UserInfo[] uis, int access) {
			AclItem ai = new AclItem();
			ai.id = uis[0].id;
			ai.type = uis[0].type;
			ai.name = uis[0].name;
			ai.access = access;
			if (uis.Length > 1) {
				ai.andGroups = new IdName[uis.Length - 1];
				for (int i = 0; i < ai.andGroups.Length; i++) {
					IdName idName = ai.andGroups[i] = new IdName();
					idName.id = uis[i + 1].id;
					idName.name = uis[i + 1].name;
				}
			}
			List<AclItem> aiList = new List<AclItem>(_sord.aclItems);
			aiList.Add(ai);
			_sord.aclItems = aiList.ToArray();
			return this;
		}

		/// <summary>
		/// Entries are matched by id alone and merged into one entry, a copy of the first match,
		/// whose access is the OR of all matches. For example, matches with access 3 and 4 give 7;
		/// removing 2 leaves 5, and removing 8 leaves 7 because not all its bits are set. The entry
		/// is added back even when its rights become 0.
		/// </summary>
		public void Remove(int id, int type, int access) {
			List<AclItem> aiList = new List<AclItem>(_sord.aclItems);
			List<AclItem> aiToDelete = new List<AclItem>();
			foreach (AclItem ai in aiList) {
				if (ai.id == id) {
					aiToDelete.Add(ai);
				}
			}
			if (aiToDelete.Count == 0) {
				return;
			}
			// remove all matching acl entries and remember rights
			int rights = 0;
			foreach (AclItem ai in aiToDelete) {
				aiList.Remove(ai);
				rights |= ai.access;
			}
			// remove requested rights if available
			if ((rights & access) == access) {
				// XOR clears exactly the requested bits here, since the check above proved they
				// are all set.
				rights ^= access;
			}
			// add user with limited rights back
			AclItem ai2 = new AclItem(aiToDelete[0]);
			ai2.access = rights;
			aiList.Add(ai2);
			// refresh sord's acl item
			_sord.aclItems = aiList.ToArray();
		}

		public AclItem[] Items {
			get {
				return _sord.aclItems;
			}
		}

	}

}
